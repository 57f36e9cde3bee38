' Sets up the main form when it loads. The form is hidden, scaled to the screen and moved to the
' top-left corner. It then shows or hides its menu items, buttons and panels based on the module
' flags, the user-type flags, the reporting period and restricted mode. It also fills the status
' and user labels, runs a one-time first-run window, enables the report items, fills the period
' combo box and, for one target setting, enlarges the grids. Every block writes straight to
' control properties, so order decides the result: when two blocks set the same control, the later
' one wins.
Imports Localization
Imports DataEntry

Namespace App.Forms
Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Runs on the form's Load event. Most statements only set properties, but a few do file input
    ''' and output, open a window or run a database command. So this handler costs more than a plain
    ''' layout pass.
    ''' </summary>
    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' PortFrm is never changed after this line. Further down, CheckBox01's visibility
        ' therefore depends only on ModuleFlag25.
        Dim PortFrm As Boolean = True

        ' The form stays hidden while dozens of Visible properties are set. It is shown again just
        ' before the first-run check below.
        Me.Hide()
        ' Rf and RfNameStr are used only by the period combo box loops near the end. Each loop
        ' iteration resets Rf.
        Dim Rf As Boolean
        Dim RfNameStr As String
        ScreenScaler.ScaleForm(Me, False)

        ' Placing the form at 0,0 after scaling keeps the scaled form anchored to the top-left of
        ' the screen.
        Me.Left = 0
        Me.Top = 0

        ' Each IIf maps a module flag to one control's visibility. IIf returns Object, which is
        ' converted implicitly to Boolean. Both branches are constants, so evaluating both
        ' arguments has no side effects.
        UndoMenuItem.Visible = IIf(DataHelpers.ModuleFlag01 = True, True, False)
        RedoMenuItem.Visible = IIf(DataHelpers.ModuleFlag02 = True, True, False)
        CutMenuItem.Visible = IIf(DataHelpers.ModuleFlag03 = True, True, False)
        CopyMenuItem.Visible = IIf(DataHelpers.ModuleFlag04 = True, True, False)
        PasteMenuItem.Visible = IIf(DataHelpers.ModuleFlag05 = True, True, False)
        ToolsMenuItem.Visible = IIf(DataHelpers.ModuleFlag06 = True, True, False)
        ViewMenuItem.Visible = IIf(DataHelpers.ModuleFlag07 = True, True, False)
        ' These three separators show when ModuleFlag06 or ModuleFlag07 is set. Those are the
        ' flags that drive ToolsMenuItem and ViewMenuItem, so a separator stays only while at
        ' least one of those two items is visible.
        GetSeparator012.Visible = IIf((DataHelpers.ModuleFlag06 Or DataHelpers.ModuleFlag07) = True, True, False)
        GetSeparator022.Visible = IIf((DataHelpers.ModuleFlag06 Or DataHelpers.ModuleFlag07) = True, True, False)
        GetSeparator06.Visible = IIf((DataHelpers.ModuleFlag06 Or DataHelpers.ModuleFlag07) = True, True, False)
        GetMenuItem194.Visible = IIf(DataHelpers.ModuleFlag08 = True, True, False)
        GetMenuItem183.Visible = IIf(DataHelpers.ModuleFlag09 = True, True, False)
        GetMenuItem17.Visible = IIf(DataHelpers.ModuleFlag10 = True, True, False)
        GetMenuItem162.Visible = IIf(DataHelpers.ModuleFlag11 = True, True, False)
        GetMenuItem152.Visible = IIf(DataHelpers.ModuleFlag12 = True, True, False)
        ' Shown only when at least one flag from 08 to 12 is set and at least one flag from 13 to
        ' 15 is set. For example, 08 with 14 shows it, but 08 alone hides it.
        GetMenuItem204.Visible = IIf(((DataHelpers.ModuleFlag08 Or DataHelpers.ModuleFlag09 Or DataHelpers.ModuleFlag10 Or DataHelpers.ModuleFlag11 Or DataHelpers.ModuleFlag12) And (DataHelpers.ModuleFlag13 Or DataHelpers.ModuleFlag14 Or DataHelpers.ModuleFlag15)) = True, True, False)
        GetMenuItem203.Visible = IIf(DataHelpers.ModuleFlag13 = True, True, False)
        GetMenuItem213.Visible = IIf(DataHelpers.ModuleFlag14 = True, True, False)
        GetMenuItem224.Visible = IIf(DataHelpers.ModuleFlag15 = True, True, False)
        ' Same pattern: at least one of flags 13 to 15 must be set, together with flag 16.
        GetMenuItem292.Visible = IIf(((DataHelpers.ModuleFlag13 Or DataHelpers.ModuleFlag14 Or DataHelpers.ModuleFlag15) And DataHelpers.ModuleFlag16) = True, True, False)
        GetMenuItem253.Visible = IIf(DataHelpers.ModuleFlag16 = True, True, False)
        GetMenuItem263.Visible = IIf(DataHelpers.ModuleFlag17 = True, True, False)
        GetMenuItem272.Visible = IIf(DataHelpers.ModuleFlag18 = True, True, False)
        GetMenuItem283.Visible = IIf(DataHelpers.ModuleFlag19 = True, True, False)
        OptionalMenuItemA.Visible = IIf(DataHelpers.ModuleFlag19 = True, True, False)
        SettingsMenuItem.Visible = IIf(DataHelpers.ModuleFlag20 = True, True, False)
        MenuItem5.Visible = IIf(DataHelpers.ModuleFlag20 = True, True, False)
        GetMenuItem332.Visible = IIf(DataHelpers.ModuleFlag20 = True, True, False)
        ' ModuleFlag15 also gates GetMenuItem224 above, so all these items appear and disappear
        ' together.
        GetMenuItem112.Visible = IIf(DataHelpers.ModuleFlag15 = True, True, False)
        GetMenuItem122.Visible = IIf(DataHelpers.ModuleFlag15 = True, True, False)
        GetMenuItem113.Visible = IIf(DataHelpers.ModuleFlag15 = True, True, False)
        GetMenuItem142.Visible = IIf(DataHelpers.ModuleFlag15 = True, True, False)
        GetMenuItem115.Visible = IIf(DataHelpers.ModuleFlag15 = True, True, False)
        OptionalMenuItemB.Visible = IIf(DataHelpers.ModuleFlag15 = True, True, False)
        MenuItem31.Visible = IIf(DataHelpers.ModuleFlag15 = True, True, False)
        WindowMenuItem.Visible = IIf(DataHelpers.ModuleFlag21 = True, True, False)
        ' This separator uses a plain Or of four flags without comparing to True. The result is
        ' the same: visible if any of them is set.
        GetSeparator032.Visible = IIf(DataHelpers.ModuleFlag22 Or DataHelpers.ModuleFlag23 Or DataHelpers.ModuleFlag21 Or DataHelpers.ModuleFlag24, True, False)
        GetMenuItem13.Visible = IIf(DataHelpers.ModuleFlag06 = True, True, False)
        GetMenuItem12.Visible = IIf(DataHelpers.ModuleFlag07 = True, True, False)
        MenuItem5.Visible = IIf(DataHelpers.ModuleFlag20 = True, True, False)
        OptionalMenuItemC.Visible = IIf(DataHelpers.ModuleFlag13 = True, True, False)
        GetMenuItem01.Visible = IIf(DataHelpers.ModuleFlag14 = True, True, False)
        ' Visibility depends on whether a file exists under the startup folder.
        ' Application.StartupPath has no trailing backslash, so the appended string must supply
        ' any separator.
        MenuItem30.Visible = My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetString1027)
        GetToolButton05.Visible = IIf(DataHelpers.ModuleFlag01 = True, True, False)
        GetToolButton04.Visible = IIf(DataHelpers.ModuleFlag02 = True, True, False)
        GetToolButton06.Visible = IIf(DataHelpers.ModuleFlag03 = True, True, False)
        GetToolButton07.Visible = IIf(DataHelpers.ModuleFlag04 = True, True, False)
        GetToolButton08.Visible = IIf(DataHelpers.ModuleFlag05 = True, True, False)
        GetButton2.Visible = IIf(DataHelpers.ModuleFlag11 = True, True, False)
        GetButton3.Visible = IIf(DataHelpers.ModuleFlag12 = True, True, False)
        GetButton4.Visible = IIf(DataHelpers.ModuleFlag07 = True, True, False)
        GetButton5.Visible = IIf(DataHelpers.ModuleFlag06 = True, True, False)
        Me.StatusLabel.BorderSides = ToolStripStatusLabelBorderSides.None
        Me.StatusLabel.Text = StringTable.BlankText
        ' The date and long time are read once, at load time. Nothing in this handler refreshes
        ' them later.
        Me.ProgressLabel.Text = Format(Now.Date, StringTable.CachedString721) & StringTable.GetString1155 & Now.ToLongTimeString()
        ' In Visual Basic, + binds tighter than &, so the next period is computed before the text
        ' is joined. A current period of 2019 yields 2019, the text, then 2020.
        Me.ClickStatusLabel.Text = StringTable.CachedString18206 & Val(DataHelpers.currentPeriod) & StringTable.CachedText1480 & Val(DataHelpers.currentPeriod) + 1
        ' DayOfWeek counts from 0 for Sunday, while WeekdayName expects 1 to 7. Adding 1 turns
        ' Sunday (0) into 1, which gives the Sunday name under the default first day of the week.
        Me.ProgressLabel.ToolTipText = WeekdayName(DataHelpers.NextPeriodStart.DayOfWeek + 1)
        DetailLabel.Text = DataHelpers.UserLabelText
        ' Each optional user line gets its prefix only when the value is not blank. Otherwise the
        ' label is set blank, so a bare prefix with no value is never shown.
        FooterLabel.Text = IIf(DataHelpers.UserInfo1 <> StringTable.BlankText, StringTable.Text30504 & DataHelpers.UserInfo1, StringTable.BlankText)
        TitleLabel.Text = IIf(DataHelpers.UserInfo2 <> StringTable.BlankText, StringTable.Text30505 & DataHelpers.UserInfo2, StringTable.BlankText)
        NoteLabel.Text = IIf(DataHelpers.UserInfo3 <> StringTable.BlankText, StringTable.Text30506 & DataHelpers.UserInfo3, StringTable.BlankText)
        Label1.Text = IIf(DataHelpers.UserInfo4 <> StringTable.BlankText, StringTable.Text30507 & DataHelpers.UserInfo4, StringTable.BlankText)
        InfoLabel.Text = DataHelpers.OrganizationName
        Label10.Text = DataHelpers.DepartmentName
        mySWTOOL.melraRel.ToolModule.ClearAllConditions()
        GetButton01.Text = DataHelpers.AccountNumber.ToString
        ' The first user-type block mostly hides items, but it turns GetMenuItem154 and
        ' GetDropDown2 on. Some of these items were set from module flags above, and this block
        ' overrides them. Later blocks can override it again; restricted mode, for example, hides
        ' GetMenuItem154.
        If (DataHelpers.IsUserType2 = True) Then
            Button02.Visible = False
            GetMenuItem154.Visible = True
            RotateDropDown.Visible = False
            ZoomDropDown.Visible = False
            OptionalMenuItemD.Visible = False
            GetDropDown1.Visible = False
            GetToolStrip01.Visible = False
            GetDropDown2.Visible = True
            ThemeMenuItem.Visible = False
            LanguageMenuItem.Visible = False

            RedoMenuItem.Visible = False
            PasteMenuItem.Visible = False
            AboutMenuItem.Visible = False
            HelpMenuItem.Visible = False
            ImportMenuItem.Visible = False
            ViewMenuItem.Visible = False

            GetMenuItem023.Visible = False
            GetMenuItem033.Visible = False
            GetMenuItem042.Visible = False
            GetMenuItem052.Visible = False
            GetMenuItem210.Visible = False

            GetMenuItem203.Visible = False
            GetMenuItem213.Visible = False
            GetMenuItem224.Visible = False
            GetMenuItem253.Visible = False
            GetMenuItem263.Visible = False
            GetMenuItem272.Visible = False
            GetMenuItem283.Visible = False

            GetMenuItem42.Visible = False
            GetMenuItem342.Visible = False
            GetMenuItem352.Visible = False
            GetMenuItem362.Visible = False

            GetMenuItem37.Visible = False
            GetMenuItem62.Visible = False
            GetMenuItem72.Visible = False
            GetMenuItem82.Visible = False
            GetMenuItem92.Visible = False

            ImportMenuItem.Visible = False
            GetFindMenuItem.Visible = False
            GetButton01.Visible = False
            GetMenuItem212.Visible = False

            CopyMenuItem.Visible = False

            GetDropDownButton.Visible = False
        End If

        ' This block is separate from the type 2 block, not an Else branch. If both flags are set,
        ' both sets of hides apply, and here GetDropDown2 is hidden again after the type 2 block
        ' showed it.
        If (DataHelpers.IsUserType5 = True) Then
            GetDropDown2.Visible = False
            ImportMenuItem.Visible = False

            GetMenuItem012.Visible = False
            GetMenuItem144.Visible = False
            GetMenuItem023.Visible = False
            GetMenuItem033.Visible = False
            ViewMenuItem.Visible = False
            GetMenuItem042.Visible = False
            GetMenuItem052.Visible = False
            CopyMenuItem.Visible = False
            GetFindMenuItem.Visible = False
            OptionsDropDown.Visible = False

            GetButton01.Visible = False
            GetMenuItem212.Visible = False
        End If

        ' The form is shown here, so the first-run window opened below appears over a visible main
        ' form.
        MyBase.Show()
        Panel2.Visible = DataHelpers.ModuleFlag25
        ' The toolbar drop-down is hidden for types 2, 3 and 4. The customer list item is shown
        ' for types 1, 2 and 4.
        GetToolDropDownButton.Visible = IIf(DataHelpers.IsUserType2 Or DataHelpers.IsUserType3 Or DataHelpers.IsUserType4, False, True)
        GetCustomerListItem.Visible = IIf(DataHelpers.IsUserType2 Or DataHelpers.IsUserType1 Or DataHelpers.IsUserType4, True, False)

        ' First-run handling: when the marker file is missing from CurrentPath, the window opens
        ' and then the marker is written, so later loads skip it. If OpenBdWindow throws, the
        ' marker is not written, and the window opens again on the next load.
        If My.Computer.FileSystem.FileExists(DataHelpers.CurrentPath & StringTable.Text30508) = False Then
            Me.OpenBdWindow(sender, e)

            ' The last argument, False, overwrites any existing file instead of appending to it.
            My.Computer.FileSystem.WriteAllText(DataHelpers.CurrentPath & StringTable.Text30508, StringTable.MarkerFileText, False)
        End If

        ' The type 3 and type 4 checks are nested inside this condition. They take effect only
        ' when type 1 or type 2 is also set.
        If (DataHelpers.IsUserType1 Or DataHelpers.IsUserType2) Then
            GetMenuItem154.Visible = True

            ' Type 2 also hides MainTabs and Panel2, which removes the main tabbed area entirely
            ' for this user type.
            If (DataHelpers.IsUserType2) Then
                Panel2.Visible = False

                MainTabs.Visible = False
                OptionalMenuItemE.Visible = False
                ToolStripButton1.Visible = False

                MenuItem20.Visible = False
                GetMenuItem5.Visible = False
                GetMenuItem6.Visible = False
                GetMenuItem7.Visible = False
                GetMenuItem11.Visible = False

                GetMenuItem10.Visible = False

                GetMenuItem302.Visible = False

                GetMenuItem12.Visible = False

                MenuItem8.Visible = False
                OptionalMenuItemG.Visible = False

                MenuItem12.Visible = False
                MenuItem10.Visible = False

                MenuItem11.Visible = False
                MenuItem6.Visible = False

                MenuItem9.Visible = False
                ExitMenuItem.Visible = False
                MenuItem5.Visible = False
                GetMenuItem22.Visible = False
                OptionalMenuItemD.Visible = False
                MenuItem1.Visible = False
                MenuItem2.Visible = False
                MenuItem19.Visible = False
                MenuItem20.Visible = False

            End If

            If (DataHelpers.IsUserType3) Then
                ViewDropDown.Visible = False

                GetDropDown3.Visible = False
                GetDropDown2.Visible = False

                GetMenuItem302.Visible = False
            End If

            If (DataHelpers.IsUserType4) Then GetMenuItem210.Visible = False
        End If

        ' When the stored setting matches the string, three file items are enabled and three
        ' others disabled. Otherwise only the first three are disabled, and GetMenuItem23, 24 and
        ' 21 keep their designer state.
        If DataHelpers.SettingsStore(DataHelpers.SettingIndex) = StringTable.GetString1018 Then
            GetMenuItem25.Enabled = True
            GetFileMenuItem.Enabled = True
            GetFileOpenMenuItem.Enabled = True

            GetMenuItem23.Enabled = False
            GetMenuItem24.Enabled = False
            GetMenuItem21.Enabled = False
        Else
            GetMenuItem25.Enabled = False
            GetFileMenuItem.Enabled = False
            GetFileOpenMenuItem.Enabled = False
        End If

        ' Each report button needs its slot's record value to match the same string used by the
        ' settings check above, and the period must be 2017 or later. With Boolean operands, And
        ' evaluates both sides, so the record lookup runs even when the period is earlier.
        GetDropDownButton13.Enabled = IIf((ImportModule.RecordValues(CInt(ImportModule.ReportSlot1)) = StringTable.GetString1018 And DataHelpers.currentPeriod >= 2017), True, False)

        GetDropDownButton24.Enabled = IIf((ImportModule.RecordValues(CInt(ImportModule.ReportSlot2)) = StringTable.GetString1018 And DataHelpers.currentPeriod >= 2017), True, False)

        GetDropDownButton30.Enabled = IIf((ImportModule.RecordValues(CInt(ImportModule.ReportSlot3)) = StringTable.GetString1018 And DataHelpers.currentPeriod >= 2017), True, False)

        GetDropDownButton40.Enabled = IIf((ImportModule.RecordValues(CInt(ImportModule.ReportSlot4)) = StringTable.GetString1018 And DataHelpers.currentPeriod >= 2017), True, False)

        ' MenuItem07 depends only on its slot value, with no period condition.
        MenuItem07.Enabled = IIf((ImportModule.RecordValues(CInt(ImportModule.ReportSlot5)) = StringTable.GetString1018), True, False)

        MainToolStrip.Focus()
        If DataHelpers.IsUserType2 Then Button02.Visible = False
        ' Before 2018, FitDropDown is shown instead of the check box. From 2018 on, the check box
        ' follows ModuleFlag25 and FitDropDown is hidden. Restricted mode below can hide both.
        If DataHelpers.currentPeriod < 2018 Then
            CheckBox01.Visible = False
            FitDropDown.Visible = True
        Else
            CheckBox01.Visible = PortFrm And DataHelpers.ModuleFlag25
            FitDropDown.Visible = False
        End If

        ' This runs after GetDropDownButton13 was enabled above and turns it off again. It applies
        ' to any day after the 15th in September to December when the period is 2018 or later. For
        ' example, 20 October disables it, but 10 October does not.
        If Now.Date.Day > 15 And Now.Date.Month > 8 And DataHelpers.currentPeriod >= 2018 Then GetDropDownButton13.Enabled = False
        ' Both sides are upper-cased, so the command result matches the expected string regardless
        ' of case. The command text is built by appending the account number.
        If DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection, StringTable.Text30509 & DataHelpers.AccountNumber, True).ToString.ToUpper = StringTable.StringAt23965.ToUpper Then
            MenuItem13.Enabled = True
        Else
            MenuItem13.Enabled = False
        End If
        ' Highlight mode only recolours these four controls. When it is off, their designer
        ' colours stay.
        If DataHelpers.HighlightMode Then
            GetLabel1.BackColor = System.Drawing.Color.LightYellow
            Label2.BackColor = System.Drawing.Color.LightYellow
            SidePanel.BackColor = System.Drawing.Color.LightYellow
            Panel1.BackColor = System.Drawing.Color.LightYellow
        End If
        Rf = False

        RfNameStr = StringTable.BlankText

        ' SilentMode takes precedence over MultiYearEnabled. Only the final branch keeps existing
        ' items; the first two clear the list and start with a fixed first entry.
        If UpdateService2.SilentMode Then
            PeriodComboBox.Items.Clear()
            PeriodComboBox.Items.Add(StringTable.CachedString539)
            ' Years run from 2025 down to 2017. 2025 reads PendingItems(1) and 2024 reads
            ' PendingItems(0); every year from 2023 down also reads PendingItems(0). So if index 0
            ' matches, 2024 and all earlier years are listed together.
            For B As Integer = 2025 To 2017 Step -1
                Rf = False
                If B >= 2024 Then
                    If UpdateService2.PendingItems(B - 2024) = StringTable.GetCachedString2874 Then Rf = True
                Else
                    If UpdateService2.PendingItems(0) = StringTable.GetCachedString2874 Then Rf = True
                End If
                If Rf Then
                    ' The number is followed by the separator text and then the next year. For
                    ' example, 2023 gives 2023, the separator, then 2024.
                    RfNameStr = B & StringTable.GetCachedString7956 & B + 1
                    PeriodComboBox.Items.Add(RfNameStr)
                End If
            Next
        ElseIf FeatureFlags.MultiYearEnabled Then
            PeriodComboBox.Items.Clear()
            PeriodComboBox.Items.Add(StringTable.CachedString539)
            ' Only three years are offered here. 2025 is listed when PendingItems(0) matches, and
            ' 2024 and 2023 are always listed.
            For B As Integer = 2025 To 2023 Step -1
                Rf = False
                If B > 2024 Then
                    If UpdateService2.PendingItems(B - 2025) = StringTable.GetCachedString2874 Then Rf = True
                Else
                    Rf = True
                End If
                If Rf Then
                    RfNameStr = B & StringTable.GetCachedString7956 & B + 1
                    PeriodComboBox.Items.Add(RfNameStr)
                End If
            Next
        Else
            ' Each enabled option is added only if it is not already present. So running this load
            ' again does not duplicate entries, and existing items are not cleared.
            If DataHelpers.PeriodOption1 Then If PeriodComboBox.Items.IndexOf(StringTable.GetString27328) = -1 Then PeriodComboBox.Items.Add(StringTable.GetString27328)
            If DataHelpers.PeriodOption2 Then If PeriodComboBox.Items.IndexOf(StringTable.GetString27330) = -1 Then PeriodComboBox.Items.Add(StringTable.GetString27330)
            If DataHelpers.PeriodOption3 Then If PeriodComboBox.Items.IndexOf(StringTable.GetString27332) = -1 Then PeriodComboBox.Items.Add(StringTable.GetString27332)
            If DataHelpers.PeriodOption4 Then If PeriodComboBox.Items.IndexOf(StringTable.GetString27334) = -1 Then PeriodComboBox.Items.Add(StringTable.GetString27334)
            If DataHelpers.PeriodOption5 Then If PeriodComboBox.Items.IndexOf(StringTable.GetString27336) = -1 Then PeriodComboBox.Items.Add(StringTable.GetString27336)
            If DataHelpers.PeriodOption6 Then If PeriodComboBox.Items.IndexOf(StringTable.GetString27339) = -1 Then PeriodComboBox.Items.Add(StringTable.GetString27339)
        End If

        ' Restricted mode runs after all role and flag logic, so its hides override everything
        ' above. GetMenuItem154, for instance, ends up hidden here even for type 2.
        If DataHelpers.IsRestrictedMode Then
            GetToolStrip01.Visible = False

            Panel2.Visible = False
            CheckBox01.Visible = False
            MainTabs.TabPages(1).Visible = False
            FitDropDown.Visible = False
            OptionalMenuItemD.Visible = False
            ZoomDropDown.Visible = False

            Panel1.Visible = False
            GetThirdPanel.Visible = False
            ExitMenuItem.Visible = False
            HelpMenuItem.Visible = False
            EditMenuItem.Visible = False
            MenuItem9.Visible = False
            MenuItem12.Visible = False
            MenuItem30.Visible = False
            DropDownButton01.Visible = False
            SidePanel.Visible = False
            ThemeMenuItem.Visible = False
            GetMenuItem210.Visible = False
            GetMenuItem154.Visible = False
            OptionalMenuItemF.Visible = False
            PasteMenuItem.Visible = False
            GetMenuItem22.Visible = False

            ' Each item whose Name is not on the allowed list is hidden. Allowed items are left as
            ' they were, not made visible, so an item already hidden by a flag stays hidden.
            For B As Integer = 0 To RotateDropDown.DropDownItems.Count - 1
                Dim Bedy As String = RotateDropDown.DropDownItems(B).Name
                If Bedy <> GetMenuItem202.Name AndAlso Bedy <> GetMenuItem104.Name AndAlso Bedy <> GetMenuItem133.Name AndAlso Bedy <> GetMenuItem9.Name AndAlso Bedy <> MenuItem102.Name AndAlso Bedy <> GetMenuItem332.Name AndAlso Bedy <> SettingsMenuItem.Name AndAlso Bedy <> GetMenuItem123.Name AndAlso Bedy <> GetCopyMenuItem.Name Then RotateDropDown.DropDownItems(B).Visible = False
            Next

            For B As Integer = 0 To GetDropDown2.DropDownItems.Count - 1
                Dim Bedy As String = GetDropDown2.DropDownItems(B).Name
                If Bedy <> GetMenuItem6.Name AndAlso Bedy <> GetMenuItem7.Name AndAlso Bedy <> GetPasteMenuItem.Name Then GetDropDown2.DropDownItems(B).Visible = False
            Next

            ' Tab page 1 is removed after being hidden, and the pages after it shift down one
            ' index. The call needs at least two tab pages to exist.
            MainTabs.TabPages.RemoveAt(1)
            For B As Integer = 0 To GetDropDown3.DropDownItems.Count - 1
                Dim Bedy As String = GetDropDown3.DropDownItems(B).Name
                If Bedy <> GetMenuItem12.Name AndAlso Bedy <> GetMenuItem13.Name AndAlso Bedy <> GetMenuItem15.Name AndAlso Bedy <> GetMenuItem14.Name AndAlso Bedy <> MenuItem5.Name AndAlso Bedy <> GetMenuItem38.Name AndAlso Bedy <> GetMenuItem39.Name AndAlso Bedy <> MenuItem1.Name AndAlso Bedy <> MenuItem2.Name AndAlso Bedy <> MenuItem25.Name AndAlso Bedy <> MenuItem14.Name AndAlso Bedy <> GetFindMenuItem.Name Then GetDropDown3.DropDownItems(B).Visible = False
            Next
        End If

        ' The enlarged grid layout applies only when the selected target value equals 1. The
        ' columns are scaled first, so the stored column width is the width after scaling.
        If DataHelpers.TargetObject(DataHelpers.TargetIndex) = 1 Then
            ScreenScaler.ScaleGridColumns(GetMainGrid, -1)
            ScreenScaler.ScaleGridColumns(SecondaryGrid, -1)
            ' Any exception inside this block is swallowed. Settings after the failing statement
            ' are not applied, and no message is shown.
            Try
                _gridColumnWidth = GetMainGrid.Columns(GetSeventhColumn.Index).Width

                ' Both grids get the same row height, header height, header font size 14 and cell
                ' font size 12, so the two grids match.
                GetMainGrid.RowTemplate.Height = 25
                GetMainGrid.ColumnHeadersHeight = 32
                GetMainGrid.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(StringTable.FontName, 14)
                GetMainGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single

                GetMainGrid.DefaultCellStyle.Font = New System.Drawing.Font(StringTable.FontName, 12, FontStyle.Regular)

                SecondaryGrid.RowTemplate.Height = 25
                SecondaryGrid.ColumnHeadersHeight = 32
                SecondaryGrid.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(StringTable.FontName, 14)
                SecondaryGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single

                SecondaryGrid.DefaultCellStyle.Font = New System.Drawing.Font(StringTable.FontName, 12, FontStyle.Regular)
            Catch
            End Try

        End If

        ' These two final checks run for every role. Edit is hidden from period 2021 on, and type
        ' 2 loses the main tabs whatever earlier blocks set.
        If DataHelpers.currentPeriod >= 2021 Then EditMenuItem.Visible = False
        If DataHelpers.IsUserType2 Then MainTabs.Visible = False
    End Sub
End Class
End Namespace
