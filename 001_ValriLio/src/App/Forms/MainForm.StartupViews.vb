Imports Localization

Namespace App.Forms
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tax years up to 2024 return True without any check. The default of -1 stands for 2025, and
    ''' so does every later year. Every other path reads the install state and returns True only for
    ''' the GetCachedString2874 status.
    ''' </summary>
    Private Function RunStartupCheck(Optional ByVal ba As Integer = -1) As Boolean
        Dim bb As Boolean = False
        Dim bc As Integer = 0
        Dim bd As String = StringTable.StringAt24192

        If ba = -1 Then ba = 2025

        If ba <= 2024 Then
            bb = True
            Return bb
        Else

            ' VB's And runs all three tests even when an earlier one fails, so each must be safe
            ' to run on its own. When all three hold, the update check is skipped.
            If Val(StatusFiles.SecondaryText) = 7001 And App.Forms2.FileHelper.Name.ToUpper = StringTable.StringAt27816() And Application.StartupPath.ToUpper.IndexOf(StringTable.StringAt27817) >= 0 Then
                bb = True
                Return bb
            End If

' Retry target. bc allows one updater launch, so this block runs at most twice.
Rep:
            bb = False
            ' The state is reloaded on every pass, so the second pass sees what the updater left
            ' behind.
            App.UpdateService.LoadUpdateState(True)
            ' The slot comes from RunCounter, not ba. For example, RunCounter 2026 reads slot 1.
            bd = App.UpdateService2.PendingItems(DataHelpers.RunCounter - 2025)

            Select Case bd
                Case StringTable.GetCachedString2874
                    bb = True
                Case StringTable.GetCachedString11331
                    ' On the second pass the same status falls through with bb still False, so the
                    ' updater never launches twice.
                    If bc = 0 Then
                        Call App.FeatureFlags.LaunchUpdater(App.FeatureFlags.ToolPath, App.FeatureFlags.ServerAddress, App.FeatureFlags.TargetVersion, StringTable.GetCachedString2874, StringTable.GetEmptyText, App.FeatureFlags.LaunchMode, True, 1000, DataHelpers.RunCounter, StringTable.GetEmptyText())
                        bc = 1
                        GoTo Rep
                    End If
                ' This status gets an information message. Stale packages are deleted before the
                ' update runs, and only when AutoRefresh is on. The result stays False.
                Case StringTable.StringAt24192
                    MsgBox(StringTable.StringAt27818 & DataHelpers.RunCounter & StringTable.GetStringSlot2593, MsgBoxStyle.Information, StringTable.StringAt27819 & DataHelpers.RunCounter)

                    If DataSyncModule.AutoRefresh Then
                        Call App.FeatureFlags.DeleteStalePackages(App.FeatureFlags.ToolPath)
                        Call App.FeatureFlags.RunUpdate()
                    End If
                ' For any other status the user may open the web page in the default browser,
                ' maximized. The result is False whether the user answers Yes or No.
                Case Else

                    If MsgBox(StringTable.StringAt27820 & DataHelpers.RunCounter & StringTable.StringAt27821, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, StringTable.StringAt27822 & DataHelpers.RunCounter) = MsgBoxResult.Yes Then
                        DataHelpers.LaunchFile(DataSyncModule.SecondaryFolderName & StringTable.GetCachedString11299 & App.FeatureFlags.TargetVersion & StringTable.GetString1125 & DataHelpers.RunCounter, DataHelpers.DefaultBrowser, AppWinStyle.MaximizedFocus)
                    End If
            End Select

            If bb Then
            End If

            Return bb
        End If
    End Function

    ''' <summary>
    ''' This has the same flow as RunStartupCheck. The slot is RunCounter - 2024, so 2025 reads slot
    ''' 1. The updater is called with its own arguments.
    ''' </summary>
    Private Function RunLegacyCheck() As Boolean
        Dim ba As Boolean = False
        Dim bb As Integer = 0
        Dim bc As String = StringTable.GetEmptyText
        Dim bd As String = StringTable.GetEmptyText
        Dim be As String = StringTable.StringAt24192

        If Val(StatusFiles.SecondaryText) = 7001 And App.Forms2.FileHelper.Name.ToUpper = StringTable.StringAt27816() And Application.StartupPath.ToUpper.IndexOf(StringTable.StringAt27817) >= 0 Then
            ba = True
            Return ba
        End If

Rep:
        ba = False
        App.UpdateChecker.LoadUpdateState(True)
        be = App.UpdateService2.PendingItems(DataHelpers.RunCounter - 2024)

        Select Case be
            Case StringTable.GetCachedString2874
                ba = True
            Case StringTable.GetCachedString11331
                If bb = 0 Then
                    Call App.UpdateService2.LaunchUpdater(App.UpdateService2.ToolPath, App.FeatureFlags.ServerAddress, App.UpdateService2.TargetVersion, StringTable.GetCachedString2874, StringTable.GetEmptyText, DataHelpers.RunCounter, App.UpdateService2.LaunchMode, StringTable.GetEmptyText, StringTable.GetEmptyText, StringTable.GetEmptyText, True, 10000)
                    bb = 1
                    GoTo Rep
                End If
            Case StringTable.StringAt24192
                MsgBox(StringTable.StringAt27818 & DataHelpers.RunCounter & StringTable.GetStringSlot2593, MsgBoxStyle.Information, StringTable.StringAt27823 & DataHelpers.RunCounter)

                If DataSyncModule.AutoRefresh Then
                    Call App.UpdateService2.DeleteStalePackages(App.UpdateService2.ToolPath)
                    Call App.UpdateService2.RunUpdate(StringTable.GetEmptyText, StringTable.GetEmptyText)
                End If
            Case Else

                If MsgBox(StringTable.StringAt27824 & DataHelpers.RunCounter & StringTable.StringAt27821, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, StringTable.StringAt27825 & DataHelpers.RunCounter) = MsgBoxResult.Yes Then
                    DataHelpers.LaunchFile(DataSyncModule.LogFileName & StringTable.GetCachedString11301 & App.UpdateService2.TargetVersion & StringTable.StringAt27826, DataHelpers.DefaultBrowser, AppWinStyle.MaximizedFocus)
                End If
        End Select

        If ba Then
        End If

        Return ba
    End Function

    Public Function LoadMainView() As Boolean
        ' These status values come from UpdateService2 before the edition switch. SecondaryText is
        ' the value the startup checks compare with 7001.
        StatusFiles.SecondaryText = App.UpdateService2.TargetVersion
        StatusFiles.PrimaryText = App.UpdateService2.DownloadUrl
        StatusFiles.LabelSuffix = App.UpdateService2.ProductVersion
        StatusFiles.HeaderText = App.UpdateService2.ProductVersion
        StatusFiles.HeaderSuffix = App.UpdateService2.ReleaseNotesUrl
        App.FeatureFlags.TierLevel = 0
        App.UpdateService2.BackupFolder = StringTable.TierTextStandard
        DataHelpers.EditionFlag = False

        ' DownloadUrl picks the tier level and the backup folder text. Only the first case sets
        ' EditionFlag. Every run starts from the standard defaults above.
        Select Case App.UpdateService2.DownloadUrl
            Case StringTable.GetString3807, StringTable.CachedText1434
                App.FeatureFlags.TierLevel = 0
                App.UpdateService2.BackupFolder = StringTable.GetCachedString2930
                DataHelpers.EditionFlag = True
            Case StringTable.CachedText1209
                App.FeatureFlags.TierLevel = 100
                App.UpdateService2.BackupFolder = StringTable.TierText100
            Case StringTable.CachedText1210
                App.FeatureFlags.TierLevel = 250
                App.UpdateService2.BackupFolder = StringTable.TierText250
            Case StringTable.CachedText1208
                App.FeatureFlags.TierLevel = 0
                App.UpdateService2.BackupFolder = StringTable.TierTextStandard
            Case StringTable.CachedText1211
                App.FeatureFlags.TierLevel = 25
                App.UpdateService2.BackupFolder = StringTable.TierText25
            Case StringTable.CachedString700
                App.FeatureFlags.TierLevel = 400
                App.UpdateService2.BackupFolder = StringTable.StringAt12501
            Case Else
                App.FeatureFlags.TierLevel = 0
                App.UpdateService2.BackupFolder = StringTable.TierTextStandard
        End Select

        ' At 99 or more, the info label is shown and FallbackUsed is set. Nothing here clears them
        ' again.
        If App.UpdateService2.MaxAttempts < 99 Then
        Else
            Me.InfoLabel.Visible = True
            App.UpdateService2.FallbackUsed = True
        End If

        Me.UnitLabel.Text = StatusFiles.SecondaryText
        Me.ValueLabel.Text = App.UpdateService2.BackupFolder
        DataHelpers.ChangedFlag = False
        ' IIf evaluates both branches. A blank or all-space version shows CachedText1480 instead.
        Me.MessageLabel.Text = IIf(App.UpdateService2.ProductVersion.Trim = StringTable.GetEmptyText, StringTable.CachedText1480, App.UpdateService2.ProductVersion)
        Me.YearComboBox.Items.Clear()
        Me.YearComboBox.Items.Clear()

        Dim ba As Boolean = False
        Dim bb As String = StringTable.GetEmptyText

        ' This fixed first entry is why the check further down tests Count > 1 and not > 0.
        Me.YearComboBox.Items.Add(StringTable.CachedString539)

        ' Years are listed newest first. From 2024 on, the slot is year - 2024, so 2026 reads slot
        ' 2. Years 2017 to 2023 all read slot 0 and accept one status only, so they appear
        ' together or not at all.
        For bc As Integer = 2026 To 2017 Step -1
            ba = False

            If bc >= 2024 Then
                If App.UpdateService2.PendingItems(bc - 2024) = StringTable.GetCachedString2874 Or App.UpdateService2.PendingItems(bc - 2024) = StringTable.GetCachedString11331 Then ba = True
            Else

                If App.UpdateService2.PendingItems(0) = StringTable.GetCachedString2874 Then ba = True
            End If

            If ba Then
                ' The label is the year, CachedText1480, then the next year. For example, 2025
                ' gives 2025, the separator, then 2026.
                bb = bc & StringTable.CachedText1480 & bc + 1
                Me.YearComboBox.Items.Add(bb)
            End If
        Next

        ' If no year was added, a fallback entry goes in so the selector never holds only the
        ' header.
        If Me.YearComboBox.Items.Count > 1 Then
        Else
            bb = StringTable.CachedString26362
            Me.YearComboBox.Items.Add(bb)
        End If

        Call DataHelpers.ExportDatabase(2)
        Call UpdateDisplay()
        Return True
    End Function

    Private Sub OnLaunchClick2(ByVal ba As System.Object, ByVal bb As System.EventArgs)

        ' The alternate edition always exits here. When it has no target version, it opens a fixed
        ' page.
        If App.FeatureFlags.UseAltEdition Then

            If Not App.FeatureFlags.TargetVersion = StringTable.GetEmptyText Then
                DataHelpers.LaunchFile(DataSyncModule.SecondaryFolderName & StringTable.StringAt27734 & App.FeatureFlags.TargetVersion & StringTable.StringAt27827, DataHelpers.DefaultBrowser, AppWinStyle.MaximizedFocus)
            Else
                DataHelpers.LaunchFile(DataSyncModule.SecondaryFolderName & StringTable.StringAt27735, DataHelpers.DefaultBrowser, AppWinStyle.MaximizedFocus)
            End If

            Exit Sub
        End If

        ' The main edition opens a page only when AutoLaunch is on and a target version exists.
        If Not DataSyncModule.AutoLaunch Then Exit Sub
        If Not App.UpdateService2.TargetVersion = StringTable.GetEmptyText Then DataHelpers.LaunchFile(DataSyncModule.LogFileName & StringTable.StringAt27736 & App.UpdateService2.TargetVersion.ToString & StringTable.StringAt27828, DataHelpers.DefaultBrowser, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub OnInfoClick(ByVal ba As System.Object, ByVal bb As System.EventArgs)
        DataHelpers.LaunchFile(StringTable.StringAt27829, DataHelpers.DefaultBrowser, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub OnSupportClick(ByVal ba As System.Object, ByVal bb As System.EventArgs)
        DataHelpers.LaunchFile(StringTable.StringAt27830, DataHelpers.DefaultBrowser, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub OnContactClick(ByVal ba As System.Object, ByVal bb As System.EventArgs)
        DataHelpers.LaunchFile(StringTable.StringAt27831, DataHelpers.DefaultBrowser, AppWinStyle.MaximizedFocus)
    End Sub

    Public Function LoadAltView() As Boolean
        StatusFiles.SecondaryText = App.FeatureFlags.TargetVersion
        StatusFiles.PrimaryText = App.FeatureFlags.EditionCode
        StatusFiles.LabelSuffix = App.FeatureFlags.ProductVersion
        StatusFiles.HeaderText = App.FeatureFlags.ProductVersion
        StatusFiles.HeaderSuffix = App.FeatureFlags.ReleaseNotesUrl

        Dim ba As String = StringTable.AltTierTextStandard
        Dim bb As Boolean
        Dim bc As String

        ' PrimaryText was first set from EditionCode. Each case overwrites it.
        Select Case App.FeatureFlags.EditionCode
            Case StringTable.CachedText1436
                App.FeatureFlags.TierLevel = 10
                StatusFiles.PrimaryText = StringTable.CachedText1437
            Case StringTable.AltEditionCode
                App.FeatureFlags.TierLevel = 0
                ba = StringTable.AltTierTextA
                StatusFiles.PrimaryText = StringTable.GetText3650
            Case StringTable.CachedString700
                App.FeatureFlags.TierLevel = 0
                ba = StringTable.AltTierTextB
                StatusFiles.PrimaryText = StringTable.GetText3650
            Case Else
                App.FeatureFlags.TierLevel = 0
                ba = StringTable.AltTierTextDefault
                StatusFiles.PrimaryText = StringTable.GetText3650
        End Select

        If App.FeatureFlags.MaxAttempts < 99 Then
        Else
            Me.InfoLabel.Visible = True
            App.UpdateService2.FallbackUsed = True
        End If

        Me.UnitLabel.Text = StatusFiles.SecondaryText
        Me.ValueLabel.Text = ba
        DataHelpers.ChangedFlag = False
        Me.MessageLabel.Text = IIf(App.FeatureFlags.ProductVersion.Trim = StringTable.GetEmptyText, StringTable.CachedText1480, App.FeatureFlags.ProductVersion)
        Me.YearComboBox.Items.Clear()
        bb = False
        bc = StringTable.GetEmptyText
        Me.YearComboBox.Items.Add(StringTable.CachedString539)

        ' Slot is year - 2025, so 2026 reads slot 1 and 2025 reads slot 0. The years 2024 and 2023
        ' are always listed.
        For i As Integer = 2026 To 2023 Step -1
            bb = False

            If i > 2024 Then
                If App.UpdateService2.PendingItems(i - 2025) = StringTable.GetCachedString2874 Or App.UpdateService2.PendingItems(i - 2025) = StringTable.GetCachedString11331 Then bb = True
            Else
                bb = True
            End If

            If bb Then
                bc = i & StringTable.CachedText1480 & i + 1
                Me.YearComboBox.Items.Add(bc)
            End If
        Next

        If Me.YearComboBox.Items.Count > 1 Then
        Else
            bc = StringTable.CachedString26362
            Me.YearComboBox.Items.Add(bc)
        End If

        Call DataHelpers.ExportDatabase(2)
        Call UpdateDisplay()
        Return True
    End Function
End Class
End Namespace
