' Rebuilds one data panel of the export form according to the mode chosen by a button. Each button
' handler passes its mode and a title to ApplyMode, which records the mode in CurrentMode,
' highlights the matching button and reloads either MainGrid (with a footer total and a filter
' combo) or SecondGrid. The handlers that use the filter combo clear it before ApplyMode and
' refill it afterwards, so each load starts unfiltered. OnBrowseClicked reapplies the stored
' CurrentMode, so a reload keeps whatever filter entry is then selected.
Imports App.Forms
Imports Localization

Namespace App
    Partial Public Class ExportForm
        Inherits Form

        ''' <summary>
        ''' Last mode passed to ApplyMode, which uses it for the button highlight and the query.
        ''' OnBrowseClicked reads it to repeat the current load.
        ''' </summary>
        Private CurrentMode As Integer

        ''' <summary>
        ''' Resets and reloads the panel for one mode. Browse, Detail, Edit and Refresh fill
        ''' MainGrid and show the summary area. Delete, FourthLineKey and FifthLineKey fill
        ''' SecondGrid and hide it. For ModeEdit, for example, ChosenIndex becomes ExpectedValue,
        ''' both export buttons show, ThirteenthButton stays enabled, FourthButton turns khaki and
        ''' MainGrid gets nine columns.
        ''' </summary>
        Private Sub ApplyMode(ByVal mode As Integer, ByVal title As String)
            Dim hasSummary = False, columnIndex = 0
            ' Only Browse reads rows by AltSuffix. Every other mode uses ExpectedValue. Both IIf
            ' branches are evaluated before one is picked, so both values must be readable.
            ChosenIndex = IIf(mode = ModeBrowse, AltSuffix, ExpectedValue)
            ExportCapitalGainButton.Visible = IIf(mode = ModeEdit, True, False)
            ExportDividendButton.Visible = IIf(mode = DetailModeValue Or mode = ModeEdit, True, False)
            ' ThirteenthButton is disabled in Browse mode only.
            ThirteenthButton.Enabled = IIf(mode = ModeBrowse, False, True)
            Try
                ' Set before anything inside the Try that can fail, so even a failed load leaves
                ' the new mode recorded.
                CurrentMode = mode
                ' The filter combo and footer total matter only for the four modes that load
                ' MainGrid, so they are hidden for the SecondGrid modes.
                Dim showInfoCode As Boolean = IIf(mode = ModeBrowse Or mode = DetailModeValue Or mode = ModeEdit Or mode = ModeRefresh, True, False)
                InfoCodeLabel.Visible = showInfoCode
                InfoCodeCombo.Visible = showInfoCode
                FooterTotalLabel.Visible = showInfoCode
                TotalPromptLabel.Visible = showInfoCode
                ' An empty title keeps the current heading. OnBrowseClicked relies on this when it
                ' reapplies the mode.
                If title <> StringTable.GetEmptyString() Then FirstLabel.Text = title
                ' Errors from clearing MainGrid are swallowed here. A failure while clearing
                ' SecondGrid instead jumps to the outer Catch and skips the whole reload.
                Try : MainGrid.Columns.Clear() : Catch : End Try
                SecondGrid.Columns.Clear()
                ' All seven mode buttons go back to white first, so exactly one at most is khaki
                ' after the Select below.
                FifthButton.BackColor = Color.White
                FourthButton.BackColor = Color.White
                EighthButton.BackColor = Color.White
                SeventhButton.BackColor = Color.White
                TenthButton.BackColor = Color.White
                SixthButton.BackColor = Color.White
                EighteenthButton.BackColor = Color.White
                Select Case CurrentMode
                    Case DetailModeValue
                        FifthButton.BackColor = Color.Khaki
                    Case ModeEdit
                        FourthButton.BackColor = Color.Khaki
                    Case ModeDelete
                        EighthButton.BackColor = Color.Khaki
                    Case FifthLineKey
                        TenthButton.BackColor = Color.Khaki
                    Case FourthLineKey
                        SeventhButton.BackColor = Color.Khaki
                    Case ModeRefresh
                        SixthButton.BackColor = Color.Khaki
                    Case ModeBrowse
                        EighteenthButton.BackColor = Color.Khaki
                End Select
                ' columnIndex starts at 0 and only one case runs, so each column set is numbered
                ' from 0. The last column of each set does not advance the counter.
                Select Case CurrentMode
                    Case ModeBrowse
                        hasSummary = True
                        ' The filter clause is appended only when SelectedIndex > 0. Index 0 is
                        ' the inserted "all" entry and -1 is a cleared combo, so both load
                        ' unfiltered. Single quotes in the chosen text are doubled before the text
                        ' is placed between the string-table pieces.
                        DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13762() & DataHelpers.CurrentCompanyId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & AltSuffix & StringTable.GetString13764() & CurrentMode & IIf(InfoCodeCombo.SelectedIndex > 0, StringTable.GetString13765() & InfoCodeCombo.Text.Replace("'", "''") & StringTable.GetString1059(), StringTable.GetEmptyString()), MainGrid)
                        ' The footer total is built from the same trailing clauses as the grid
                        ' query, with a different leading piece. The total therefore follows the
                        ' same company, batch, key, mode and filter.
                        FooterTotalLabel.Text = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13766() & DataHelpers.CurrentCompanyId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & AltSuffix & StringTable.GetString13764() & CurrentMode & IIf(InfoCodeCombo.SelectedIndex > 0, StringTable.GetString13765() & InfoCodeCombo.Text.Replace("'", "''") & StringTable.GetString1059(), StringTable.GetEmptyString()), True)
                        ' Columns are configured only if the load returned any. An empty result
                        ' leaves the grid bare rather than adding columns to nothing.
                        If MainGrid.ColumnCount > 0 Then
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13767(), StringTable.GetString13586(), 200, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13768(), StringTable.GetString13769(), 100, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13770(), StringTable.GetString13771(), 100, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13772(), StringTable.GetString13773(), 100, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13583(), StringTable.GetString3946(), 50, False, False, False, False, True, False, columnIndex, False)
                        End If
                    ' These three modes share one query and one nine-column layout. They differ
                    ' only through CurrentMode in the query text. ChosenIndex equals ExpectedValue
                    ' here, because none of them is Browse.
                    Case DetailModeValue, ModeEdit, ModeRefresh
                        hasSummary = True
                        DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13774() & DataHelpers.CurrentCompanyId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & CurrentMode & IIf(InfoCodeCombo.SelectedIndex > 0, StringTable.GetString13765() & InfoCodeCombo.Text.Replace("'", "''") & StringTable.GetString1059(), StringTable.GetEmptyString()), MainGrid)
                        FooterTotalLabel.Text = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13766() & DataHelpers.CurrentCompanyId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & CurrentMode & IIf(InfoCodeCombo.SelectedIndex > 0, StringTable.GetString13765() & InfoCodeCombo.Text.Replace("'", "''") & StringTable.GetString1059(), StringTable.GetEmptyString()), True)
                        If MainGrid.ColumnCount > 0 Then
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13767(), StringTable.GetString13586(), 200, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13775(), StringTable.GetString823(), 40, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13770(), StringTable.GetHeaderText(), 100, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13776(), StringTable.GetString13590(), 100, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13768(), StringTable.GetString13769(), 100, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13602(), StringTable.GetString13777(), 200, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13778(), StringTable.GetString13779(), 200, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13772(), StringTable.GetString13780(), 100, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(MainGrid, StringTable.GetString13583(), StringTable.GetString3946(), 50, False, False, False, False, True, False, columnIndex, False)
                        End If
                    Case ModeDelete
                        ' The SecondGrid modes take no filter clause and set no footer total.
                        ' hasSummary stays False, so the summary area is hidden below.
                        DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13781() & DataHelpers.CurrentCompanyId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & CurrentMode, SecondGrid)
                        If SecondGrid.ColumnCount > 0 Then
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13440(), 80, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13782(), 80, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13783(), 80, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13784(), 100, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13785(), 100, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13599(), StringTable.GetString13786(), 80, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13650(), StringTable.GetString13787(), 80, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13652(), StringTable.GetString13788(), 100, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetString13789(), 100, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetString13790(), 100, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13610(), StringTable.GetString13791(), 100, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13646(), StringTable.GetString13792(), 100, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, False, True, False, columnIndex, False)
                        End If
                        ' An extra column is added with index -1 and its final flag set. It is
                        ' then moved to display position 0, and the grid is made editable for it.
                        ' Any error in these steps is swallowed, so the rows stay loaded even if
                        ' the column cannot be added.
                        Try : SecondGrid.ReadOnly = False : DataHelpers.AddColumn(SecondGrid, StringTable.GetString13793(), StringTable.CachedText1437(), 50, True, True, False, False, False, True, -1, True) : SecondGrid.Columns(StringTable.GetString13793()).DisplayIndex = 0 : Catch : End Try
                    Case FourthLineKey
                        ' FourthLineKey and FifthLineKey use ExpectedValue directly rather than
                        ' ChosenIndex. The two hold the same value in these modes.
                        DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13794() & DataHelpers.CurrentCompanyId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ExpectedValue & StringTable.GetString13764() & CurrentMode, SecondGrid)
                        If SecondGrid.ColumnCount > 0 Then
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13440(), 80, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13795(), 80, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13796(), 80, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13797(), 100, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13695(), 100, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetCachedString2873(), 100, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, False, True, False, columnIndex, False)
                        End If
                    Case FifthLineKey
                        DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13798() & DataHelpers.CurrentCompanyId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ExpectedValue & StringTable.GetString13764() & CurrentMode, SecondGrid)
                        If SecondGrid.ColumnCount > 0 Then
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13440(), 80, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.StringAt6427(), 80, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13799(), 80, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13694(), 100, False, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetString13800(), 100, True, True, False, True, True, False, columnIndex, False) : columnIndex += 1
                            DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, False, True, False, columnIndex, False)
                        End If
                End Select
                ' The checkbox exists only for the summary modes. Its checked state starts as the
                ' opposite of hasSummary: unchecked when a summary is shown, checked otherwise.
                FirstCheckBox.Visible = hasSummary
                FirstCheckBox.Checked = Not hasSummary
            Catch
                ' Any failure in the reload is reported in a message box. The code after the Try
                ' still runs with whatever hasSummary held at that moment.
                MsgBox(Err().Description)
            End Try
            ' These run even after an error, so the summary panel's visibility reflects how far
            ' the load got before failing.
            FourthPanel.Visible = hasSummary
            SixteenthButton.Visible = hasSummary
            ' The panel is always shown and raised, even when the load failed.
            FirstPanel.Visible = True
            FirstPanel.BringToFront()
            MainGrid.Focus()
        End Sub

        ''' <summary>
        ''' Switches ThirdPanel between filling the summary area and sitting below it. Checked:
        ''' ThirdPanel takes FirstPanel's height, moves up to FourthPanel's top, and hides
        ''' FourthPanel and SixteenthButton. Unchecked: ThirdPanel sits 10 pixels under FourthPanel
        ''' with its bottom edge unchanged.
        ''' </summary>
        Private Sub ToggleDetailsPanel(ByVal sender As Object, ByVal e As EventArgs)
            Try
                If FirstCheckBox.Checked Then
                    ThirdPanel.Height = FirstPanel.Height
                    ThirdPanel.Top = FourthPanel.Top
                    FourthPanel.Visible = False
                    SixteenthButton.Visible = False
                Else
                    ' ThirdPanel.Bottom is read before Height or Top changes, and Height is set
                    ' before Top, which keeps the bottom edge fixed. For example, with
                    ' ThirdPanel.Bottom 500 and FourthPanel.Bottom 120, the height becomes 370 and
                    ' the top 130, so the bottom stays at 500.
                    ThirdPanel.Height = ThirdPanel.Bottom - FourthPanel.Bottom - 10
                    ThirdPanel.Top = FourthPanel.Bottom + 10
                    FourthPanel.Visible = True
                    SixteenthButton.Visible = True
                End If
            Catch
                MsgBox(Err().Description)
            End Try
        End Sub

        ''' <summary>
        ''' ApplyMode must run before the combo is refilled, because the combo query reads
        ''' ChosenIndex, which ApplyMode has just set for this mode.
        ''' </summary>
        Public Sub OnAddClicked(ByVal sender As Object, ByVal e As EventArgs)
            InfoCodeCombo.SelectedIndex = -1
            ApplyMode(DetailModeValue, StringTable.GetString13801())
            ' The selection is cleared first, so ApplyMode loads the rows unfiltered.
            ' The list is rebuilt only afterwards, for the next load.
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13802() & DataHelpers.CurrentCompanyId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & DetailModeValue, InfoCodeCombo, False)
            ' The "all" entry goes in at index 0 and is selected, so the next reload through
            ' OnBrowseClicked stays unfiltered until the user picks a real entry.
            InfoCodeCombo.Items.Insert(0, StringTable.GetAllText()) : InfoCodeCombo.SelectedIndex = 0
        End Sub

        ''' <summary>
        ''' Same sequence as OnAddClicked for ModeEdit: clear the filter, load, then rebuild the
        ''' combo for this mode with "all" first.
        ''' </summary>
        Public Sub OnEditClicked(ByVal sender As Object, ByVal e As EventArgs)
            InfoCodeCombo.SelectedIndex = -1
            ApplyMode(ModeEdit, StringTable.GetString13803())
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13802() & DataHelpers.CurrentCompanyId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & ModeEdit, InfoCodeCombo, False)
            InfoCodeCombo.Items.Insert(0, StringTable.GetAllText()) : InfoCodeCombo.SelectedIndex = 0
        End Sub

        ''' <summary>
        ''' MarkSelectedRows is called only after ApplyMode has refilled SecondGrid for ModeDelete.
        ''' </summary>
        Private Sub OnDeleteClicked(ByVal sender As Object, ByVal e As EventArgs)
            ApplyMode(ModeDelete, StringTable.GetString13804())
            MarkSelectedRows()
        End Sub

        ''' <summary>
        ''' FourthLineKey loads SecondGrid without the filter combo, so the combo is left as it is.
        ''' </summary>
        Private Sub OnPrintClicked(ByVal sender As Object, ByVal e As EventArgs)
            ApplyMode(FourthLineKey, StringTable.GetString13805())
        End Sub

        Private Sub OnExportClicked(ByVal sender As Object, ByVal e As EventArgs)
            ApplyMode(FifthLineKey, StringTable.GetString13806())
        End Sub

        ''' <summary>
        ''' Refresh follows the same clear, load and refill order as Add and Edit, with ModeRefresh
        ''' in both queries.
        ''' </summary>
        Private Sub OnRefreshClicked(ByVal sender As Object, ByVal e As EventArgs)
            InfoCodeCombo.SelectedIndex = -1
            ApplyMode(ModeRefresh, StringTable.GetString13807())
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13802() & DataHelpers.CurrentCompanyId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & ModeRefresh, InfoCodeCombo, False)
            InfoCodeCombo.Items.Insert(0, StringTable.GetAllText()) : InfoCodeCombo.SelectedIndex = 0
        End Sub

        ''' <summary>
        ''' Repeats the last load for CurrentMode with the current filter selection. Passing an
        ''' empty title keeps the existing heading.
        ''' </summary>
        Private Sub OnBrowseClicked(ByVal sender As Object, ByVal e As EventArgs)
            ApplyMode(CurrentMode, StringTable.GetEmptyString())
        End Sub
    End Class
End Namespace
