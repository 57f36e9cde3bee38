' Sets up the entry form when it loads, using global mode flags, stored settings and the current
' data path to decide which grids, columns, buttons and lookup boxes appear and what data they
' show. The load handler keeps the form hidden while it fills the main grid, relabels controls and
' points every lookup box at its data source, then shows the form and moves focus. OnCloseClick
' and OnCancelClick are shared with the button handlers and are also called during load to put the
' form into its starting list or input state. Pick mode and the FocusSecondary flag then narrow
' what the user can do.
Imports DataEntry
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class EntryForm
    Inherits Form

    ''' <summary>
    ''' Set by the caller before the form loads. When true, lookups go through GetHelpBox instead of
    ''' HelpBox, the edit panel opens straight away, and closing the edit view closes the whole
    ''' form.
    ''' </summary>
    Public IsPickMode As Boolean
#Region "Form"
    ''' <summary>
    ''' Runs the whole form setup in a fixed order: hide, fill, configure, show, then focus. Most
    ''' optional steps sit in their own Try blocks, so a failure there does not stop the rest of the
    ''' setup.
    ''' </summary>
    Private Sub OnFormLoad(ByVal fc As Object, ByVal fd As EventArgs) Handles MyBase.Load
        Try
            ' Applies a display format to one grid column only when the stored date setting equals
            ' the reference string. Any exception, such as a missing column or setting, leaves the
            ' column's default format in place.
            If ImportModule.RecordValues(CInt(ImportModule.DateFormatIndex)) = StringTable.GetString1018() Then
                GetGrid.Columns(StringTable.CachedString731()).DefaultCellStyle.Format = StringTable.GetString1019()
            End If
        Catch

        End Try
        Try
            ' Keeps the form hidden until MyBase.Show further down, so the user does not see
            ' controls being rearranged.
            Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            GetPanelGrid14.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            ' Picks the fill query by mode, checked in the order B, D, A and then the default. If
            ' several flags are set, the first match wins. B and D build their query around the
            ' same two choice values and differ only in the leading fragment.
            If DataHelpers.IsModeB Then
                DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1021() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.GetString1023(), GetGrid15)
            ElseIf DataHelpers.IsModeD Then
                DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1024() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.GetString1023(), GetGrid15)
            ElseIf DataHelpers.IsModeA Then
                DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1025(), GetGrid15)
            Else
                DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1026(), GetGrid15)
            End If
            ' Column scaling runs after FillGrid, so it applies to the columns that the data
            ' binding created.
            ScreenScaler.ScaleGridColumns(GetGrid15, -1)
            ' Places the label column directly after the note column. For example, a note column
            ' at display index 4 puts the label column at index 5.
            GetLabelColumn.DisplayIndex = GetNoteColumn.DisplayIndex + 1
            ' In modes B, A and D the stored column layout is skipped. Only mode B also hides the
            ' group selector and makes every column read-only.
            If DataHelpers.IsModeB Or DataHelpers.IsModeA Or DataHelpers.IsModeD Then
                If DataHelpers.IsModeB Then
                    GetComboBox22.Visible = False
                    GetLabel9.Visible = False
                    GetColumn6.Visible = False
                    For i = 0 To GetGrid15.ColumnCount - 1
                        GetGrid15.Columns(i).ReadOnly = True
                    Next
                End If
            Else
                Try
                    ' Applies the stored column layout. Each visible column is first hidden and
                    ' then shown again only if an enabled SecondaryRows entry names its uppercased
                    ' DataPropertyName. For example, the entry ("QTY", 3, True) turns a column
                    ' bound to "qty" back on at display index 3 as read-only. Columns with no
                    ' matching entry stay hidden.
                    If ImportModule.RecordValues(CInt(ImportModule.ColumnLayoutIndex)) = StringTable.GetString1018() Then
                        For i = 0 To GetGrid15.ColumnCount - 1
                            If GetGrid15.Columns(i).Visible Then
                                GetGrid15.Columns(i).Visible = False
                                For j = 0 To ImportModule.SecondaryRows.Count - 1
                                    ' Entry layout is (name, display index, enabled). Entries that
                                    ' are not enabled never bring a column back.
                                    If ImportModule.SecondaryRows(j)(2) = True Then
                                        If ImportModule.SecondaryRows(j)(0) = UCase(GetGrid15.Columns(i).DataPropertyName) Then
                                            GetGrid15.Columns(i).DisplayIndex = ImportModule.SecondaryRows(j)(1)
                                            GetGrid15.Columns(i).Visible = True
                                            GetGrid15.Columns(i).ReadOnly = True
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If
                Catch

                End Try
            End If
            ' This mode relabels the caption, headings and column headers, and hides the
            ' detail-related columns and controls. The export button appears only if the file it
            ' needs exists under the startup path.
            If Mode = BalanceTools.Choice02 Then
                GetExportButton.Visible = My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetString1027())
                OptionPanel.Visible = True
                CaptionLabel.Text = StringTable.GetString1028()
                GetTotalColumn.HeaderText = StringTable.CachedString396()
                HeadingLabel.Text = StringTable.GetString1029()
                SubHeadingLabel.Text = StringTable.GetString1030()
                GetRankColumn.HeaderText = StringTable.GetString1031()
                GroupLabel.Text = StringTable.GetString1032()
                GetGroupColumn.HeaderText = StringTable.GetString1032()
                GetGroupColumn.Visible = False
                GetModeColumn.Visible = False
                GetVersionColumn.Visible = False
                GetLimitColumn.Visible = False
                GetWeightColumn.Visible = False
                GetScoreColumn.Visible = False
                GetPriorityColumn.Visible = False
                GetTimeoutColumn.Visible = False
                DetailPanel.Visible = False
                SecondaryLabel.Visible = False
                SecondComboBox.Visible = False
                AuxLabel.Visible = False
                FirstComboBox.Visible = False
                TotalLabel.Text = GetTotalColumn.HeaderText
                QuantityBox.Enabled = False
                GetButtonOne.Visible = False
                GetButtonThree.Visible = False
                GetStylishButtonOne.Visible = False
            End If
            ' Copied after the mode branch so that the main window's header shows the caption this
            ' branch may have replaced.
            My.Forms.MainForm.HeaderLabel.Text = CaptionLabel.Text
            ' _baseQuery is shared with other members of this partial class. Modes B and D use one
            ' base query and all other modes use the other.
            If DataHelpers.IsModeB Or DataHelpers.IsModeD Then
                _baseQuery = StringTable.GetString1033()
            Else
                _baseQuery = StringTable.GetString1034()
            End If
            ListPanel.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            ListPanel.DbPassword = StatusFiles.TitleText
            ScreenScaler.ScaleGridColumns(GetGrid, -1)
            HelpBox.DbSourcePath = DataHelpers.CurrentPath
            GetHelpBox1.DbSourcePath = DataHelpers.CurrentPath
            ' Outside pick mode, calling OnCloseClick and then OnCancelClick resets the list state
            ' and hides the edit panel. The second call then finds EditPanel hidden, so it shows
            ' InputPanel and hides the result panel and grid.
            If Not IsPickMode Then
                OnCloseClick(fc, fd)
                OnCancelClick(fc, fd)
            Else
                GetHelpBox.DbSourcePath = DataHelpers.CurrentPath
                InputPanel.Visible = False
            End If
            ' Restores the two combo selections from indexes kept in DataHelpers. This happens
            ' before the lookup lists are loaded.
            DataHelpers.SelectComboIndex(SecondComboBox, CInt(DataHelpers.PrimaryComboIndex))
            DataHelpers.SelectComboIndex(FirstComboBox, CInt(DataHelpers.SecondaryComboIndex))
            LoadLookupLists()
            ' The toolbar appears in modes B, A and D. The block of action buttons below is
            ' visible only when mode A or D is set, so mode B alone gets the toolbar without those
            ' buttons.
            If DataHelpers.IsModeB Or DataHelpers.IsModeA Or DataHelpers.IsModeD Then
                ToolbarPanel.Visible = True
                ToolbarLabel.Visible = True
                ToolbarButton.Visible = True
                ToolbarButton2.Visible = True
                GetClearButton.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBrowseButton.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetButton4.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetButton3.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetButton6.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetLabel6.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnActPnl.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetCancelButton.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetResetButton.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetRefreshButton.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetApplyButton2.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUAcc22.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUGST22.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUG22clr.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUA22Clr.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUAcc23.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUGST23.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUG23clr.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUA23Clr.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUAcc24.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUGST24.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUG24clr.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUA24Clr.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUGST2122.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUAcc21.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUGST21clr.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetBtnUAcc21Clr.Visible = DataHelpers.IsModeA Or DataHelpers.IsModeD
                GetGrid.Columns(StringTable.CachedString704()).Visible = True
                GetGrid.Columns(StringTable.CachedString707()).Visible = True
                GetGrid.Columns(StringTable.CachedString710()).Visible = True
                GetGrid.Columns(StringTable.CachedString713()).Visible = True
                GetGrid.Columns(StringTable.CachedString716()).Visible = True
                GetGrid.Columns(StringTable.CachedString719()).Visible = True
                GetGrid.Columns(StringTable.GetString800()).Visible = True
                GetGrid.Columns(StringTable.CachedString760()).Visible = True
                GetGrid.Columns(StringTable.CachedString772()).Visible = True
                GetGrid.Columns(StringTable.CachedString748()).Visible = True
                GetGrid.Columns(StringTable.GetString803()).Visible = True
                ' This branch is for mode B without D. It hides editing controls and configures
                ' HelpBox and GetHelpBox1 with four fields.
                If DataHelpers.IsModeB And Not DataHelpers.IsModeD Then
                    OptionLabel.Visible = False
                    OptionBox.Visible = False
                    EditButton.Visible = False
                    ActiveCheckBox.Enabled = False
                    GetCheckBoxSeventeen.Visible = False
                    GetCheckBoxSixteen.Visible = False
                    GetButtonTwo.Visible = False
                    GetTextbox2.Visible = False
                    GetTextbox4.Visible = False
                    GetTextbox34.Visible = False
                    GetLabel12.Visible = False
                    GetLabel32.Visible = False
                    GetLabel35.Visible = False
                    ' DbFieldNames, DbFieldWidth and DbGridHeadText are parallel arrays and must
                    ' stay the same length. Widths scale with ScaleFactor, so 1.25 gives 500 and
                    ' 125. The last two fields get width 1, which keeps them in the data but
                    ' almost invisible.
                    HelpBox.DbFieldNames = {StringTable.CachedString79(), StringTable.CachedString80(), StringTable.CachedString83(), StringTable.CachedString84()}
                    HelpBox.DbFieldWidth = {CInt(400 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
                    HelpBox.DbGridHeadText = {StringTable.CachedString527(), StringTable.CachedString528(), StringTable.GetString1035(), StringTable.CachedString84()}
                    GetHelpBox1.DbFieldNames = {StringTable.CachedString79(), StringTable.CachedString80(), StringTable.CachedString83(), StringTable.CachedString84()}
                    GetHelpBox1.DbFieldWidth = {CInt(400 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
                    GetHelpBox1.DbGridHeadText = {StringTable.CachedString527(), StringTable.CachedString528(), StringTable.GetString1035(), StringTable.CachedString84()}
                Else
                    ' In Choice01 mode, each folder whose marker file exists gets its command run.
                    ' The command is built from the folder and the title suffix, and each folder
                    ' uses its own runner.
                    If Mode = BalanceTools.Choice01 Then
                        If My.Computer.FileSystem.FileExists(TextFormatter.PrimaryFolder & StringTable.GetString1036()) Then TextFormatter.PrimaryRunner.Execute(StringTable.GetString1037() & TextFormatter.PrimaryFolder & StringTable.GetString1038() & StatusFiles.TitleSuffix)
                        If My.Computer.FileSystem.FileExists(TextFormatter.SecondaryFolder & StringTable.GetString1036()) Then TextFormatter.SecondaryRunner.Execute(StringTable.GetString1037() & TextFormatter.SecondaryFolder & StringTable.GetString1038() & StatusFiles.TitleSuffix)
                    End If
                    GetButtonThree.Visible = True
                    ' Same layout as the mode B variant but with a third visible field, so all
                    ' three arrays hold five entries.
                    HelpBox.DbFieldNames = {StringTable.CachedString79(), StringTable.CachedString80(), StringTable.CachedString81(), StringTable.CachedString83(), StringTable.CachedString84()}
                    HelpBox.DbFieldWidth = {CInt(400 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
                    HelpBox.DbGridHeadText = {StringTable.CachedString527(), StringTable.CachedString528(), StringTable.CachedString92(), StringTable.GetString1035(), StringTable.CachedString84()}
                End If
                GetStylishButtonOne.Visible = True
                SummaryButton.Visible = True
            Else
                ' With no mode flag set, only the help box the form will actually use is
                ' configured: GetHelpBox in pick mode, HelpBox otherwise.
                If IsPickMode Then
                    GetHelpBox.DbFieldNames = {StringTable.CachedString79(), StringTable.CachedString80(), StringTable.CachedString81(), StringTable.CachedString83(), StringTable.CachedString84()}
                    GetHelpBox.DbFieldWidth = {CInt(400 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
                    GetHelpBox.DbGridHeadText = {StringTable.CachedString527(), StringTable.CachedString528(), StringTable.CachedString92(), StringTable.GetString1035(), StringTable.CachedString84()}
                Else
                    HelpBox.DbFieldNames = {StringTable.CachedString79(), StringTable.CachedString80(), StringTable.CachedString81(), StringTable.CachedString83(), StringTable.CachedString84()}
                    HelpBox.DbFieldWidth = {CInt(400 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
                    HelpBox.DbGridHeadText = {StringTable.CachedString527(), StringTable.CachedString528(), StringTable.CachedString92(), StringTable.GetString1035(), StringTable.CachedString84()}
                End If
            End If
            Try
                ' These lookup boxes read from BasePath and share one filter condition. Errors
                ' here are ignored so the rest of the setup still runs.
                GetHelpBox05.DbSourcePath = DataHelpers.BasePath
                GetHelpBox04.DbSourcePath = DataHelpers.BasePath
                GetHelpBox03.DbSourcePath = DataHelpers.BasePath
                GetHelpBox02.DbSourcePath = DataHelpers.BasePath
                GetHelpBox01.DbSourcePath = DataHelpers.BasePath
                SecondHelpBox.DbSourcePath = DataHelpers.BasePath
                LookupHelpBox.DbSourcePath = DataHelpers.BasePath
                GetHelpBox05.DbCondition = StringTable.GetString1039()
                GetHelpBox04.DbCondition = StringTable.GetString1039()
                GetHelpBox03.DbCondition = StringTable.GetString1039()
                GetHelpBox02.DbCondition = StringTable.GetString1039()
                GetHelpBox01.DbCondition = StringTable.GetString1039()
                SecondHelpBox.DbCondition = StringTable.GetString1039()
                LookupHelpBox.DbCondition = StringTable.GetString1039()
            Catch
            End Try
            Try
                ' These boxes read from CurrentPath. Four of them get a filter made from one
                ' prefix plus a choice value. HelpBoxFour, HelpBoxOne and HelpBoxTwo get a path
                ' but no condition here.
                HelpBoxThree.DbSourcePath = DataHelpers.CurrentPath
                HelpBoxSeven.DbSourcePath = DataHelpers.CurrentPath
                HelpBoxSix.DbSourcePath = DataHelpers.CurrentPath
                HelpBoxFive.DbSourcePath = DataHelpers.CurrentPath
                HelpBoxFour.DbSourcePath = DataHelpers.CurrentPath
                HelpBoxOne.DbSourcePath = DataHelpers.CurrentPath
                HelpBoxTwo.DbSourcePath = DataHelpers.CurrentPath
                HelpBoxSeven.DbCondition = StringTable.GetString1040() & BalanceTools.Choice40
                HelpBoxThree.DbCondition = StringTable.GetString1040() & BalanceTools.Choice40
                HelpBoxSix.DbCondition = StringTable.GetString1040() & BalanceTools.Choice41
                HelpBoxFive.DbCondition = StringTable.GetString1040() & BalanceTools.Choice42
            Catch
            End Try
            Try
                ' Prefills the active help box with the record at DataHelpers.TargetIndex. If that
                ' lookup fails, the box is simply left empty.
                RecordId = DataHelpers.TargetObject(DataHelpers.TargetIndex)
                If IsPickMode Then
                    GetHelpBox.SetHelpValue(RecordId)
                Else
                    HelpBox.SetHelpValue(RecordId)
                End If
            Catch
            End Try
            DataHelpers.LoadComboItems(FourthComboBox)
            ' The form becomes visible only here. An exception in any earlier step outside its own
            ' Try jumps to the outer Catch, so the form is never shown.
            MyBase.Show()
            Me.BringToFront()
            ' The checkbox appears only in Choice02 mode.
            GetCheckBox2.Visible = IIf(Mode = BalanceTools.Choice02, True, False)
            ' Both panels follow the same setting, and they are hidden when it equals the
            ' reference value used elsewhere in this method. DetailPanel also stays hidden in
            ' Choice02 mode.
            DetailPanel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.HideDetailsIndex)) = StringTable.GetString1018() Or Mode = BalanceTools.Choice02, False, True)
            NotesPanel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.HideDetailsIndex)) = StringTable.GetString1018(), False, True)
            ' Uses the same reference string as the panel settings, but in the opposite sense: a
            ' match turns the tab stop on.
            RemarksBox.TabStop = IIf(ImportModule.RecordValues(CInt(ImportModule.TabStopIndex)) = StringTable.GetString1018(), True, False)
            ' Index 0 requires the combo to hold at least one item. Otherwise the outer Catch runs
            ' and every later step, including the mode label, is skipped.
            ThirdComboBox.SelectedIndex = 0
            ' Pick mode locks the list, shows the description and lookup, and brings the edit
            ' panel forward. It then calls SaveClicked at once with the load event's arguments.
            If IsPickMode Then
                ListPanel.Enabled = False
                GetDescriptionLabel.Visible = True
                GetHelpBox.Visible = True
                EditPanel.BringToFront()
                SaveClicked(fc, fd)
            Else
                HelpBox.Focus()
            End If
            ' FocusSecondary removes the add, edit and delete actions and locks HelpBox, leaving
            ' only the input panel for the user to work in.
            If FocusSecondary Then
                AddButton.Visible = False
                GetButtonOne.Visible = False
                EditButton.Visible = False
                DeleteButton.Visible = False
                HelpBox.Enabled = False
                InputPanel.Focus()
            End If
            Try
                ' Adds one row per call, then labels rows from index 0. The labels land on the
                ' added rows only if the grid starts out empty.
                For i = 1 To 5
                    GetGrid25.Rows.Add(1)
                Next
                GetGrid25.Rows(0).Cells(0).Value = StringTable.CachedString557()
                GetGrid25.Rows(1).Cells(0).Value = StringTable.CachedString558()
                GetGrid25.Rows(2).Cells(0).Value = StringTable.CachedString559()
                GetGrid25.Rows(3).Cells(0).Value = StringTable.CachedString560()
                GetGrid25.Rows(4).Cells(0).Value = StringTable.CachedString561()
                ScreenScaler.ScaleGridColumns(GetGrid25, -1)
                For i = 1 To 3
                    GetGrid23.Rows.Add(1)
                Next
                GetGrid23.Rows(0).Cells(0).Value = StringTable.CachedString552()
                GetGrid23.Rows(1).Cells(0).Value = StringTable.CachedString553()
                GetGrid23.Rows(2).Cells(0).Value = StringTable.DefaultCaption()
                ScreenScaler.ScaleGridColumns(GetGrid23, -1)
            Catch
            End Try
            ModeLabel.Visible = True
            ' The label shows one text in Choice01 mode and another text in every other mode.
            ModeLabel.Text = IIf(Mode = BalanceTools.Choice01, StringTable.GetString1041(), StringTable.GetString1042())
        Catch ex As Exception
            ' Reports any setup failure that was not caught inside the method. Processing then
            ' continues at the final check below.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
        ' This check runs outside the outer Try, so it executes even after an error. It fires only
        ' when RunCounter equals 2021 and at least one of the four mode flags is set. The command
        ' line is built from BasePath, StartYear, RunCounter + 1 and the title text.
        If DataHelpers.RunCounter = 2021 And (DataHelpers.IsModeB Or DataHelpers.IsModeA Or DataHelpers.IsModeC Or DataHelpers.IsModeD) Then DataHelpers.Runner.Execute(StringTable.GetString1037() & DataHelpers.BasePath & StringTable.GetString1043() & CStr(DataHelpers.StartYear) & StringTable.GetString1043() & CStr(DataHelpers.RunCounter + 1) & StringTable.GetString1044() & StatusFiles.TitleText)
    End Sub
#End Region
    ''' <summary>
    ''' Backs out one layer at a time. A visible GetPanel2 is hidden first, then an open edit panel
    ''' is closed through OnCloseClick. Otherwise the form returns to the input state with HelpBox
    ''' focused.
    ''' </summary>
    Private Sub OnCancelClick(ByVal fc As Object, ByVal fd As EventArgs)
        If GetPanel2.Visible Then
            GetPanel2.Visible = False
        Else
            If EditPanel.Visible Then
                OnCloseClick(fc, fd)
            Else
                ResultPanel.Visible = False
                GetGrid.Visible = False
                InputPanel.Visible = True
                GetButton5.Visible = False
                HelpBox.Enabled = True
                HelpBox.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing has three outcomes. An open grid edit is cancelled, pick mode closes the form, and
    ''' otherwise the list view is restored.
    ''' </summary>
    Private Sub OnCloseClick(ByVal fc As Object, ByVal fd As EventArgs)
        If GetPanelGrid14.Visible Then
            CancelEdit(fc, fd)
        ElseIf IsPickMode Then
            Close()
        Else
            ' With FocusSecondary set, row 0 of the grid is refilled with no source, using -1,
            ' before the list is shown again.
            If FocusSecondary Then FillGridRow(0, Nothing, -1)
            _pageIndex = 0
            ' The grid is reloaded only when the flag was set, and the flag is cleared after the
            ' reload, so the next close skips the reload.
            If _isVatApplied Then
                ReloadGrid()
                _isVatApplied = False
            End If
            NewButton.Visible = True
            ListPanel.Enabled = True
            GetButton5.Visible = True
            EditPanel.Visible = False
            ' Clearing HasPrinted means the next record opened starts out as not printed.
            HasPrinted = False
            GetGrid.Focus()
        End If
    End Sub

End Class
End Namespace
