' Event handlers for an options form that switch panels, tie the enabled or visible state of
' dependent controls to check boxes, load preview images and keep ordering numbers consistent
' across two groups of check-box and value-box pairs. Several handlers share one panel pattern: a
' sub-panel is shown while the main panel is disabled or hidden, and BackButtonClick or a matching
' close handler restores the main panel. The seven-pair and eight-pair groups go through
' ApplySevenValueGroup or ApplyEightValueGroup into ComputeMaxFromChecked. That routine either
' assigns the next number or closes the gap left by a cleared item. ApplyComboSelections also
' writes to ImportModule.RecordValues, filling unset entries from a database query.
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel.myTextbox1

Namespace DataEntry
Partial Public Class OptionsForm
    Inherits Form

    ''' <summary>
    ''' Handles one level of back navigation by testing panels in a fixed order: edit panel, header
    ''' panel, panel 12, content panel, aux panel. The first visible one is closed, and the main
    ''' panel is re-enabled, brought forward and its list focused. The edit panel is handed to
    ''' OnCloseEditPanelClick instead of being hidden here. The report is saved and the form closed
    ''' only when no sub-panel is open and the main panel is visible. If no panel is visible at all,
    ''' nothing happens.
    ''' </summary>
    Private Sub BackButtonClick(sender As Object, e As EventArgs)
        If Me.GetPanel01().Visible Then
            OnCloseEditPanelClick(sender, e)
        ElseIf Me.GetHeaderPanel().Visible = True Then
            Me.GetHeaderPanel().Visible = False
            Me.GetMainPanel().Visible = True
            Me.GetMainPanel().Enabled = True
            Me.GetMainPanel().BringToFront()
            Me.GetMainList().Focus()
        ElseIf Me.GetPanel12().Visible = True Then
            Me.GetPanel12().Visible = False
            Me.GetMainPanel().Visible = True
            Me.GetMainPanel().Enabled = True
            Me.GetMainPanel().BringToFront()
            Me.GetMainList().Focus()
        ElseIf Me.get_ContentPanel().Visible = True Then
            Me.get_ContentPanel().Visible = False
            Me.GetMainPanel().Visible = True
            Me.GetMainPanel().Enabled = True
            Me.GetMainPanel().BringToFront()
            Me.GetMainList().Focus()
        ElseIf Me.GetAuxPanel().Visible = True Then
            Me.GetAuxPanel().Visible = False
            Me.GetMainPanel().Visible = True
            Me.GetMainPanel().Enabled = True
            Me.GetMainPanel().BringToFront()
            Me.GetMainList().Focus()
        ElseIf Me.GetMainPanel().Visible = True Then
            ' Saving comes before Close, so it still runs against the open form and its controls.
            Call SaveReport()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The key-down handler and the matching key-up handler both pass only the sender and key code
    ''' to DataHelpers.ProcessNavigationKey. Modifiers and the Handled flag are not touched here.
    ''' </summary>
    Private Sub ForwardKeyDown(sender As Object, e As KeyEventArgs)

        DataHelpers.ProcessNavigationKey(sender, e.KeyCode)

    End Sub

    Private Sub SourceSelectionChanged(sender As Object, e As EventArgs)

        ' The preview starts hidden, so index 0 or any index outside 1 to 4 leaves no stale image
        ' on screen. Each branch shows it again only after a load.
        GetPreviewPicture().Visible = False
        Select Case GetSourceComboBox().SelectedIndex
            ' Indexes 1 to 3 load fixed image files, built by joining DataHelpers.ImageFolder
            ' directly to a file name from the string table.
            Case 1
                GetPreviewPicture().Load(DataHelpers.ImageFolder & StringTable.GetCachedString8038())
                GetPreviewPicture().Visible = True
            Case 2
                GetPreviewPicture().Load(DataHelpers.ImageFolder & StringTable.GetCachedString8039())
                GetPreviewPicture().Visible = True
            Case 3
                GetPreviewPicture().Load(DataHelpers.ImageFolder & StringTable.GetCachedString8040())
                GetPreviewPicture().Visible = True
            ' Index 4 is the user's own file. It is loaded only when the trimmed path differs from
            ' the default text and the file exists. A load failure is reported in a message box,
            ' and the preview stays hidden.
            Case 4
                If GetFilePathTextbox().Text.Trim <> StringTable.DefaultText() Then
                    If My.Computer.FileSystem.FileExists(Me.GetFilePathTextbox().Text.Trim()) Then
                        Try
                            GetPreviewPicture().Load(GetFilePathTextbox().Text.Trim())
                            GetPreviewPicture().Visible = True
                        Catch ex As Exception
                            MsgBox(Err.Description, MsgBoxStyle.Critical)
                        End Try
                    End If
                End If
        End Select
        ' The browse button, path box, help box and caption are shown only for index 4, so the
        ' file controls follow the selection on every change.
        If GetSourceComboBox().SelectedIndex = 4 Then
            GetFileBrowseButton().Visible = True
            GetFilePathTextbox().Visible = True
            GetFileHelpBox().Visible = True
            GetFileCaptionLabel().Visible = True
        Else
            GetFileBrowseButton().Visible = False
            GetFilePathTextbox().Visible = False
            GetFileHelpBox().Visible = False
            GetFileCaptionLabel().Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Lets the user pick the first preview file. On Cancel the method returns before touching the
    ''' path box, so the previous path and preview remain. A chosen path goes through the same
    ''' default-text and existence checks as selection index 4 before the preview loads. Any
    ''' exception, including a load error, ends in one message box.
    ''' </summary>
    Private Sub BrowseFirstFile(sender As Object, e As EventArgs)
        Try
            Dim f As OpenFileDialog = New OpenFileDialog()
            If f.ShowDialog() = DialogResult.Cancel Then Exit Sub
            GetFilePathTextbox().Text = f.FileName

            If GetFilePathTextbox().Text.Trim <> StringTable.DefaultText() Then
                If My.Computer.FileSystem.FileExists(Me.GetFilePathTextbox().Text.Trim()) Then
                    GetPreviewPicture().Load(GetFilePathTextbox().Text.Trim())
                    GetPreviewPicture().Visible = True
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same flow as BrowseFirstFile for the second path box and preview. The second
    ''' preview is hidden first, so it stays hidden after a cancelled dialog or a file that is
    ''' missing or cannot be loaded.
    ''' </summary>
    Private Sub BrowseSecondFile(sender As Object, e As EventArgs)

        Me.GetSecondPreviewPicture().Visible = False
        Try
            Dim f As OpenFileDialog = New OpenFileDialog()
            If f.ShowDialog() = DialogResult.Cancel Then Exit Sub
            GetSecondFilePathTextbox().Text = f.FileName

            If GetSecondFilePathTextbox().Text.Trim <> StringTable.DefaultText() Then
                If My.Computer.FileSystem.FileExists(Me.GetSecondFilePathTextbox().Text.Trim()) Then
                    Me.GetSecondPreviewPicture().Load(GetSecondFilePathTextbox().Text.Trim())
                    Me.GetSecondPreviewPicture().Visible = True
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the last-item box only when the final entry of the item combo is selected. The test is
    ''' plain equality, so with an empty list and no selection both sides are -1 and the box is
    ''' shown.
    ''' </summary>
    Private Sub UpdateLastItemVisibility(sender As Object, e As EventArgs)
        Me.GetLastItemBox().Visible = IIf(GetItemComboBox().SelectedIndex = GetItemComboBox().Items.Count - 1, True, False)
    End Sub

    ''' <summary>
    ''' The dependent check box drives the Enabled state of five controls and the visibility of the
    ''' remember check. BringToFront keeps the dependent text box above any control that overlaps
    ''' it.
    ''' </summary>
    Private Sub ToggleDependentControls(sender As Object, e As EventArgs)

        Me.GetDependentControl1().Enabled = GetDependentCheckBox().Checked
        Me.GetDependentTextbox().Enabled = GetDependentCheckBox().Checked
        GetDependentControl2().Enabled = GetDependentCheckBox().Checked
        GetDependentControl3().Enabled = GetDependentCheckBox().Checked
        GetOptionCheckBox6().Enabled = GetDependentCheckBox().Checked
        GetRememberCheck().Visible = GetDependentCheckBox().Checked
        Me.GetDependentTextbox().BringToFront()
        ' Both statements after Then share the single-line If through the colon, so they run only
        ' when the box is unchecked. They reset the text box to 0 and clear option 6, so nothing
        ' carries over from the enabled state.
        If GetDependentCheckBox().Checked = False Then Me.GetDependentTextbox().Text = 0 : GetOptionCheckBox6().Checked = False

    End Sub

    ''' <summary>
    ''' The main panel is disabled rather than hidden while the aux panel is open, so it stays
    ''' visible behind it. CloseAuxPanel or the back button undoes this.
    ''' </summary>
    Private Sub OpenAuxPanel(sender As Object, e As EventArgs)
        Me.GetMainPanel().Enabled = False
        GetAuxPanel().Visible = True
        GetAuxPanel().BringToFront()

    End Sub

    ''' <summary>
    ''' Hides the aux panel, sends it back, shows its help box again and re-enables the main panel.
    ''' </summary>
    Private Sub CloseAuxPanel(sender As Object, e As EventArgs)

        GetAuxPanel().Visible = False
        GetAuxPanel().SendToBack()
        GetAuxHelpBox().Visible = True
        Me.GetMainPanel().Enabled = True

    End Sub

    ''' <summary>
    ''' Enables the first, third and fourth combos from one check box and keeps CheckBox04 in step
    ''' with it. Enabling while CheckBox04 is unchecked asks the user before turning it on.
    ''' Disabling clears CheckBox04 and locks it.
    ''' </summary>
    Private Sub ApplyComboSelections(sender As Object, e As EventArgs)

        GetFirstCombo().Enabled = GetComboEnableCheckBox().Checked
        GetThirdCombo().Enabled = GetComboEnableCheckBox().Checked
        get_SelectionComboBox4().Enabled = GetComboEnableCheckBox().Checked
        If Not GetCheckBox04().Checked And GetComboEnableCheckBox().Checked Then
            ' If the user answers No, CheckBox04 is left exactly as it was.
            If MsgBox(StringTable.GetString22477(), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                GetCheckBox04().Enabled = True
                GetCheckBox04().Checked = True
            End If
        ElseIf Not GetComboEnableCheckBox().Checked Then
            GetCheckBox04().Checked = False
            GetCheckBox04().Enabled = False
        End If

        ' Each of the three settings is refreshed only when its stored value is 0 or its combo
        ' shows the default text. The new value comes from DataHelpers.QueryValue and is stored in
        ' ImportModule.RecordValues and in the combo's Tag. It then drives the combo's selection
        ' through DataHelpers.FindItemIndex. Or does not short-circuit, so both sides are always
        ' evaluated.
        If ImportModule.RecordValues(ImportModule.FirstSettingIndex) = 0 Or GetFirstCombo().Text = StringTable.DefaultText() Then
            ImportModule.RecordValues(ImportModule.FirstSettingIndex) = DataHelpers.QueryValue(DataHelpers.DataConnection.Connection, StringTable.GetString22478(), True)
            GetFirstCombo().Tag = ImportModule.RecordValues(ImportModule.FirstSettingIndex)
            GetFirstCombo().SelectedIndex = DataHelpers.FindItemIndex(GetFirstCombo(), ImportModule.RecordValues(ImportModule.FirstSettingIndex), 80, -1)
        End If
        If ImportModule.RecordValues(ImportModule.SecondSettingIndex) = 0 Or get_SelectionComboBox4().Text = StringTable.DefaultText() Then
            ImportModule.RecordValues(ImportModule.SecondSettingIndex) = DataHelpers.QueryValue(DataHelpers.DataConnection.Connection, StringTable.GetString22479(), True)
            get_SelectionComboBox4().Tag = ImportModule.RecordValues(ImportModule.SecondSettingIndex)
            get_SelectionComboBox4().SelectedIndex = DataHelpers.FindItemIndex(get_SelectionComboBox4(), ImportModule.RecordValues(ImportModule.SecondSettingIndex), 80, -1)
        End If
        If ImportModule.RecordValues(ImportModule.ThirdSettingIndex) = 0 Or GetThirdCombo().Text = StringTable.DefaultText() Then
            ImportModule.RecordValues(ImportModule.ThirdSettingIndex) = DataHelpers.QueryValue(DataHelpers.DataConnection.Connection, StringTable.GetString22480(), True)
            GetThirdCombo().Tag = ImportModule.RecordValues(ImportModule.ThirdSettingIndex)
            GetThirdCombo().SelectedIndex = DataHelpers.FindItemIndex(GetThirdCombo(), ImportModule.RecordValues(ImportModule.ThirdSettingIndex), 80, -1)
        End If
        ' This runs after the refresh. When the check box is off, the first and third settings end
        ' at 0 with no selection, while the second setting keeps the value just queried.
        If Not GetComboEnableCheckBox().Checked Then
            ImportModule.RecordValues(ImportModule.FirstSettingIndex) = 0
            ImportModule.RecordValues(ImportModule.ThirdSettingIndex) = 0
            GetFirstCombo().SelectedIndex = -1
            GetThirdCombo().SelectedIndex = -1
            GetCheckBox04().Checked = False
        End If

    End Sub

    Private Sub ToggleDetailEnabled(sender As Object, e As EventArgs)
        GetDetailControl().Enabled = GetDetailCheckBox().Checked
    End Sub

    ''' <summary>
    ''' Hides this form instead of closing it, so its control state is kept, then shows the
    ''' project's default MainForm instance.
    ''' </summary>
    Private Sub ReturnToMainForm(sender As Object, e As EventArgs)
        Me.Hide()
        My.Forms.MainForm.Show()
    End Sub

    ''' <summary>
    ''' Toggle 1 is the master for seven options. It enables them together and, when turned off,
    ''' also unchecks them so none stays active while disabled.
    ''' </summary>
    Private Sub ToggleSecondaryOptions(sender As Object, e As EventArgs)

        GetToggleCheckBox4().Enabled = GetToggleCheckBox1().Checked
        GetToggleCheckBox3().Enabled = GetToggleCheckBox1().Checked
        GetOptionCheckBox5().Enabled = GetToggleCheckBox1().Checked
        GetOptionCheckBox4().Enabled = GetToggleCheckBox1().Checked
        GetEnableCheck().Enabled = GetToggleCheckBox1().Checked
        GetTimestampCheck().Enabled = GetToggleCheckBox1().Checked
        GetBackupCheck().Enabled = GetToggleCheckBox1().Checked
        If Not GetToggleCheckBox1().Checked Then
            GetToggleCheckBox4().Checked = False
            GetToggleCheckBox3().Checked = False
            GetOptionCheckBox5().Checked = False
            GetOptionCheckBox4().Checked = False
            GetEnableCheck().Checked = False
            GetTimestampCheck().Checked = False
            GetBackupCheck().Checked = False
        End If

    End Sub

    ''' <summary>
    ''' This handler and the similar one-line handlers below copy one check box's Checked value into
    ''' one control's Enabled and do nothing else. Unlike ToggleDependentControls, they clear no
    ''' values when disabling.
    ''' </summary>
    Private Sub SyncBmEnabled(sender As Object, e As EventArgs)
        GetInputBox6().Enabled = GetToggleCheckBox2().Checked
    End Sub

    ''' <summary>
    ''' Left and right groups share one rule: once toggles 4 and 3 are both off, master toggle 1 is
    ''' cleared. This handler then ties input box 4, option 5 and the timestamp check to toggle 4.
    ''' </summary>
    Private Sub UpdateBpGroupLeft(sender As Object, e As EventArgs)
        If Not GetToggleCheckBox4().Checked And Not GetToggleCheckBox3().Checked Then GetToggleCheckBox1().Checked = False
        GetInputBox4().Enabled = GetToggleCheckBox4().Checked
        GetOptionCheckBox5().Enabled = GetToggleCheckBox4().Checked
        GetTimestampCheck().Enabled = GetToggleCheckBox4().Checked
    End Sub

    ''' <summary>
    ''' Right-hand counterpart of UpdateBpGroupLeft, tying the enable check, input box 3, option 4
    ''' and the backup check to toggle 3.
    ''' </summary>
    Private Sub UpdateBpGroupRight(sender As Object, e As EventArgs)
        If Not GetToggleCheckBox4().Checked And Not GetToggleCheckBox3().Checked Then GetToggleCheckBox1().Checked = False
        GetEnableCheck().Enabled = GetToggleCheckBox3().Checked
        GetInputBox3().Enabled = GetToggleCheckBox3().Checked
        GetOptionCheckBox4().Enabled = GetToggleCheckBox3().Checked
        GetBackupCheck().Enabled = GetToggleCheckBox3().Checked
    End Sub

    ''' <summary>
    ''' Input box 12 appears when the filter text matches its string ignoring case. Text box 1 is
    ''' enabled only on an exact, case-sensitive match with a different string.
    ''' </summary>
    Private Sub UpdateFilterVisibility(sender As Object, e As EventArgs)
        If GetFilterSelector().Text.ToUpper() = StringTable.StringValue21869().ToUpper() Then
            GetInputBox12().Visible = True
        Else
            GetInputBox12().Visible = False
        End If
        get_InputTextBox1().Enabled = IIf(GetFilterSelector().Text = StringTable.StringAt6406(), True, False)
    End Sub

    Private Sub SyncByEnabled(sender As Object, e As EventArgs)
        GetInputBox13().Enabled = GetToggleCheckBox5().Checked
    End Sub

    Private Sub SyncBdEnabled(sender As Object, e As EventArgs)
        get_InputTextBox3().Enabled = get_SettingCheckBox5().Checked
    End Sub

    Private Sub SyncBcEnabled(sender As Object, e As EventArgs)
        get_InputTextBox2().Enabled = get_SettingCheckBox4().Checked
    End Sub

    ''' <summary>
    ''' Mirrors OpenAuxPanel for the content panel. CloseSecondaryPanel re-enables the main panel
    ''' and also shows action button 1 again.
    ''' </summary>
    Private Sub OpenSecondaryPanel(sender As Object, e As EventArgs)

        Me.GetMainPanel().Enabled = False
        get_ContentPanel().Visible = True
        get_ContentPanel().BringToFront()

    End Sub

    Private Sub CloseSecondaryPanel(sender As Object, e As EventArgs)

        get_ContentPanel().Visible = False
        get_ContentPanel().SendToBack()
        get_ActionButton1().Visible = True
        Me.GetMainPanel().Enabled = True

    End Sub

    ''' <summary>
    ''' Swaps the typeface of text box 7 between the alternate and standard font names while keeping
    ''' its current size. The style is always set to Regular, so any bold or italic is dropped.
    ''' </summary>
    Private Sub ApplyFirstFontChoice(sender As Object, e As EventArgs)
        If get_SettingCheckBox10().Checked Then
            get_InputTextBox7().Font = New Font(StringTable.AlternateFontName(), get_InputTextBox7().Font.Size(), FontStyle.Regular)
        Else
            get_InputTextBox7().Font = New Font(StringTable.StandardFontName(), get_InputTextBox7().Font.Size(), FontStyle.Regular)
        End If
    End Sub

    ''' <summary>
    ''' Same font swap for text box 6, driven by setting check box 9.
    ''' </summary>
    Private Sub ApplySecondFontChoice(sender As Object, e As EventArgs)
        If get_SettingCheckBox9().Checked Then
            get_InputTextBox6().Font = New Font(StringTable.AlternateFontName(), get_InputTextBox6().Font.Size(), FontStyle.Regular)
        Else
            get_InputTextBox6().Font = New Font(StringTable.StandardFontName(), get_InputTextBox6().Font.Size(), FontStyle.Regular)
        End If
    End Sub

    Private Sub SyncCbEnabled(sender As Object, e As EventArgs)
        get_InputTextBox12().Enabled = GetSecondaryOption().Checked
    End Sub

    Private Sub SyncCbGroupEnabled(sender As Object, e As EventArgs)
        get_InputTextBox11().Enabled = GetPrimaryOption().Checked
    End Sub

    ''' <summary>
    ''' Unlike the aux and content panels, this hides the main panel instead of only disabling it.
    ''' The back button's header-panel branch is what shows it again. Focus goes to option 5, whose
    ''' value box is slot 1 of the seven-value group.
    ''' </summary>
    Private Sub ShowCdPanel(sender As Object, e As EventArgs)

        Me.GetMainPanel().Visible = False
        GetHeaderPanel().Visible = True
        GetHeaderPanel().BringToFront()
        GetOption5().Focus()

    End Sub

    Private Sub ForwardKeyUp(sender As Object, e As KeyEventArgs)

        DataHelpers.ProcessNavigationKey(sender, e.KeyCode)

    End Sub

    ''' <summary>
    ''' Core of the numbering scheme; it works on slots 1 onward of values, and slot 0 is never
    ''' read. When check is checked, maxValue becomes one more than the largest slot, so the new
    ''' item is numbered after all others: slots 1, 2, 0 give 3. When unchecked, maxValue is the
    ''' number the item held, and each slot above it and above 1 drops by one to close the gap. With
    ''' the item at 2, slots 1, 3, 4 become 1, 2, 3.
    ''' </summary>
    Private Sub ComputeMaxFromChecked(check As CheckBox, ByRef maxValue As Integer, ByRef values As Integer())
        Try
            If check.Checked Then
                maxValue = values(1)
                ' maxValue starts at slot 1 and the inner loop covers every later slot, so the
                ' nested loops yield just the maximum over slots 1 to the end.
                For i As Integer = 1 To values.Length - 1
                    For j As Integer = i + 1 To values.Length - 1
                        If maxValue < values(j) Then maxValue = values(j)
                    Next
                Next
                maxValue = maxValue + 1
            Else
                For i As Integer = 1 To values.Length - 1
                    If values(i) > 1 Then
                        If values(i) > maxValue Then
                            values(i) -= 1
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the slot array for the seven option and value-box pairs, where an unchecked option
    ''' contributes 0. It then writes the new number into box or rewrites all seven boxes with the
    ''' renumbered slots. The handlers call this after the check change, so a just-checked box
    ''' counts in the maximum. A just-unchecked box has slot 0 and is written back as 0.
    ''' </summary>
    Private Sub ApplySevenValueGroup(check As CheckBox, box As MyTextbox)
        Try
            ' value holds box's current number. When unchecking, this is the gap that
            ' ComputeMaxFromChecked closes.
            Dim value As Integer = CInt(box.Value())
            Dim values(7) As Integer
            ' IIf evaluates both arms, so Value() is called on every box even when its option is
            ' unchecked.
            values(1) = IIf(GetOption5().Checked, GetValueBox18().Value(), 0)
            values(2) = IIf(GetOption7().Checked, GetValueBox17().Value(), 0)
            values(3) = IIf(GetOption6().Checked, GetValueBox16().Value(), 0)
            values(4) = IIf(GetOption2().Checked, GetValueBox15().Value(), 0)
            values(5) = IIf(GetOption4().Checked, GetValueBox14().Value(), 0)
            values(6) = IIf(GetOption1().Checked, GetValueBox12().Value(), 0)
            values(7) = IIf(GetOption3().Checked, GetValueBox13().Value(), 0)
            Me.ComputeMaxFromChecked(check, value, values)
            If check.Checked Then
                box.Text = value
            Else
                GetValueBox18().Text = values(1)
                GetValueBox17().Text = values(2)
                GetValueBox16().Text = values(3)
                GetValueBox15().Text = values(4)
                GetValueBox14().Text = values(5)
                GetValueBox12().Text = values(6)
                GetValueBox13().Text = values(7)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SyncCXEnabled(sender As Object, e As EventArgs)
        GetBodyPanel().Enabled = GetOption8().Checked
    End Sub

    ''' <summary>
    ''' Each of the seven toggles enables its own value box and a companion box, then renumbers the
    ''' group. Option 5 with ValueBox18 is slot 1, and the other handlers follow the slot order set
    ''' in ApplySevenValueGroup.
    ''' </summary>
    Private Sub ToggleFirstValueGroup(sender As Object, e As EventArgs)
        GetValueBox18().Enabled = GetOption5().Checked
        GetValueBox11().Enabled = GetOption5().Checked
        Me.ApplySevenValueGroup(GetOption5(), GetValueBox18())
    End Sub

    Private Sub ToggleSecondValueGroup(sender As Object, e As EventArgs)
        GetValueBox17().Enabled = GetOption7().Checked
        GetValueBox10().Enabled = GetOption7().Checked
        Me.ApplySevenValueGroup(GetOption7(), GetValueBox17())
    End Sub

    Private Sub ToggleThirdValueGroup(sender As Object, e As EventArgs)
        GetValueBox16().Enabled = GetOption6().Checked
        GetValueBox9().Enabled = GetOption6().Checked
        Me.ApplySevenValueGroup(GetOption6(), GetValueBox16())
    End Sub

    Private Sub ToggleFourthValueGroup(sender As Object, e As EventArgs)
        GetValueBox15().Enabled = GetOption2().Checked
        GetValueBox8().Enabled = GetOption2().Checked
        Me.ApplySevenValueGroup(GetOption2(), GetValueBox15())
    End Sub

    Private Sub ToggleFifthValueGroup(sender As Object, e As EventArgs)
        GetValueBox14().Enabled = GetOption4().Checked
        GetValueBox7().Enabled = GetOption4().Checked
        Me.ApplySevenValueGroup(GetOption4(), GetValueBox14())
    End Sub

    Private Sub ToggleSixthValueGroup(sender As Object, e As EventArgs)
        GetValueBox12().Enabled = GetOption1().Checked
        GetValueBox6().Enabled = GetOption1().Checked
        Me.ApplySevenValueGroup(GetOption1(), GetValueBox12())
    End Sub

    Private Sub ToggleSeventhValueGroup(sender As Object, e As EventArgs)
        GetValueBox13().Enabled = GetOption3().Checked
        GetValueBox5().Enabled = GetOption3().Checked
        Me.ApplySevenValueGroup(GetOption3(), GetValueBox13())
    End Sub

    Private Sub SyncCEEnabled(sender As Object, e As EventArgs)
        GetFooterPanel().Enabled = GetActiveCheckBox().Checked
    End Sub

    ''' <summary>
    ''' Eight-pair version of ApplySevenValueGroup. It uses slots 1 to 8 in this order: hold,
    ''' archive, print, send, export, review, lock, approve. An exception at any step is ignored,
    ''' leaving whichever boxes were already written.
    ''' </summary>
    Private Sub ApplyEightValueGroup(check As CheckBox, box As MyTextbox)
        Try
            Dim value As Integer = CInt(box.Value())
            Dim values(8) As Integer
            values(1) = IIf(GetHoldCheckBox().Checked, GetTargetTextbox().Value(), 0)
            values(2) = IIf(GetArchiveCheckBox().Checked, GetReasonTextbox().Value(), 0)
            values(3) = IIf(GetPrintCheckBox().Checked, GetSourceTextbox().Value(), 0)
            values(4) = IIf(GetSendCheckBox().Checked, GetSignatureTextbox().Value(), 0)
            values(5) = IIf(GetExportCheckBox().Checked, GetEmailTextbox().Value(), 0)
            values(6) = IIf(GetReviewCheckBox().Checked, GetRemarkTextbox().Value(), 0)
            values(7) = IIf(GetLockCheckBox().Checked, GetContactTextbox().Value(), 0)
            values(8) = IIf(GetApproveCheckBox().Checked, GetBalanceTextbox().Value(), 0)
            Me.ComputeMaxFromChecked(check, value, values)
            If check.Checked Then
                box.Text = value
            Else
                GetTargetTextbox().Text = values(1)
                GetReasonTextbox().Text = values(2)
                GetSourceTextbox().Text = values(3)
                GetSignatureTextbox().Text = values(4)
                GetEmailTextbox().Text = values(5)
                GetRemarkTextbox().Text = values(6)
                GetContactTextbox().Text = values(7)
                GetBalanceTextbox().Text = values(8)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Like the seven toggles, each wide-group handler enables its value box and a companion box
    ''' before renumbering the eight-slot group.
    ''' </summary>
    Private Sub ToggleFirstWideGroup(sender As Object, e As EventArgs)
        GetTargetTextbox().Enabled = GetHoldCheckBox().Checked
        GetTaxTextbox().Enabled = GetHoldCheckBox().Checked
        Me.ApplyEightValueGroup(GetHoldCheckBox(), GetTargetTextbox())
    End Sub

    Private Sub ToggleSecondWideGroup(sender As Object, e As EventArgs)
        GetReasonTextbox().Enabled = GetArchiveCheckBox().Checked
        GetDiscountTextbox().Enabled = GetArchiveCheckBox().Checked
        Me.ApplyEightValueGroup(GetArchiveCheckBox(), GetReasonTextbox())
    End Sub

    Private Sub ToggleThirdWideGroup(sender As Object, e As EventArgs)
        GetSourceTextbox().Enabled = GetPrintCheckBox().Checked
        GetTotalTextbox().Enabled = GetPrintCheckBox().Checked
        Me.ApplyEightValueGroup(GetPrintCheckBox(), GetSourceTextbox())
    End Sub

    Private Sub ToggleFourthWideGroup(sender As Object, e As EventArgs)
        GetSignatureTextbox().Enabled = GetSendCheckBox().Checked
        GetRateTextbox().Enabled = GetSendCheckBox().Checked
        Me.ApplyEightValueGroup(GetSendCheckBox(), GetSignatureTextbox())
    End Sub

    Private Sub ToggleFifthWideGroup(sender As Object, e As EventArgs)
        GetEmailTextbox().Enabled = GetExportCheckBox().Checked
        GetUnitTextbox().Enabled = GetExportCheckBox().Checked
        Me.ApplyEightValueGroup(GetExportCheckBox(), GetEmailTextbox())
    End Sub

    Private Sub ToggleSixthWideGroup(sender As Object, e As EventArgs)
        GetRemarkTextbox().Enabled = GetReviewCheckBox().Checked
        GetQuantityTextbox().Enabled = GetReviewCheckBox().Checked
        Me.ApplyEightValueGroup(GetReviewCheckBox(), GetRemarkTextbox())
    End Sub

    Private Sub ToggleSeventhWideGroup(sender As Object, e As EventArgs)
        GetContactTextbox().Enabled = GetLockCheckBox().Checked
        GetAmountTextbox().Enabled = GetLockCheckBox().Checked
        Me.ApplyEightValueGroup(GetLockCheckBox(), GetContactTextbox())
    End Sub

    Private Sub ToggleEighthWideGroup(sender As Object, e As EventArgs)
        GetBalanceTextbox().Enabled = GetApproveCheckBox().Checked
        GetNameTextbox().Enabled = GetApproveCheckBox().Checked
        Me.ApplyEightValueGroup(GetApproveCheckBox(), GetBalanceTextbox())
    End Sub

    ''' <summary>
    ''' Flips each control's Enabled state on its own, so the eight stay in step only if they start
    ''' in step. Two calls restore the original state.
    ''' </summary>
    Private Sub InvertEnabledGroupOne(sender As Object, e As EventArgs)

        GetReferenceTextbox().Enabled = Not (GetReferenceTextbox().Enabled)
        GetStateTextbox().Enabled = Not (GetStateTextbox().Enabled)
        GetTitleTextbox().Enabled = Not (GetTitleTextbox().Enabled)
        GetDescriptionTextbox().Enabled = Not (GetDescriptionTextbox().Enabled)
        GetCodeTextbox().Enabled = Not (GetCodeTextbox().Enabled)
        GetNotesTextbox().Enabled = Not (GetNotesTextbox().Enabled)
        GetDateTextbox().Enabled = Not (GetDateTextbox().Enabled)
        GetOwnerTextbox().Enabled = Not (GetOwnerTextbox().Enabled)

    End Sub

    ''' <summary>
    ''' Same independent flip for the seven controls of the second group.
    ''' </summary>
    Private Sub InvertEnabledGroupTwo(sender As Object, e As EventArgs)

        GetValueBox4().Enabled = Not (GetValueBox4().Enabled)
        GetValueBox3().Enabled = Not (GetValueBox3().Enabled)
        GetValueBox2().Enabled = Not (GetValueBox2().Enabled)
        GetValueBox1().Enabled = Not (GetValueBox1().Enabled)
        GetWebTextbox().Enabled = Not (GetWebTextbox().Enabled)
        GetPhoneTextbox().Enabled = Not (GetPhoneTextbox().Enabled)
        GetFaxTextbox().Enabled = Not (GetFaxTextbox().Enabled)

    End Sub

    Private Sub SyncCQEnabled(sender As Object, e As EventArgs)
        GetHelpBox13().Enabled = GetOption12().Checked
    End Sub

    Private Sub SyncOption13Enabled(sender As Object, e As EventArgs)
        GetOption13().Enabled = get_SettingCheckBox14().Checked
    End Sub

    ''' <summary>
    ''' The dialog result is not checked, so after Cancel the caption still shows whatever font the
    ''' dialog holds. The caption reads name, separator, size, separator, then one part each for
    ''' bold, italic and underline. Each style part falls back to the same alternative string when
    ''' that style is off.
    ''' </summary>
    Private Sub PickFontAndDisplay(sender As Object, e As EventArgs)

        GetFontDialog1().ShowDialog()

        GetCaption4().Text = GetFontDialog1().Font.Name() & StringTable.GetString1076() & GetFontDialog1().Font.Size() & StringTable.GetString1076() &
            IIf(GetFontDialog1().Font.Bold, StringTable.LookupString16920(), StringTable.GetString1155()) + IIf(GetFontDialog1().Font.Italic, StringTable.GetCachedString11417(), StringTable.GetString1155()) +
            IIf(GetFontDialog1().Font.Underline, StringTable.LookupString16922(), StringTable.GetString1155())

    End Sub

    ''' <summary>
    ''' Action button 1 and caption 4 are shown or hidden together with option 15.
    ''' </summary>
    Private Sub SyncCsVisibility(sender As Object, e As EventArgs)
        GetActionButton1().Visible = GetOption15().Checked
        GetCaption4().Visible = GetOption15().Checked

    End Sub

End Class
End Namespace
