' Drives a report-filter form. On load it hides the form, lays out and scales its grids, points
' lookup grids at data files, and titles or hides columns from ImportModule.RecordValues. It also
' sets up HelpBox's lookup columns for the active mode, fills the date boxes, and then shows
' itself. The F8, F10, Escape and Alt+F4 keys map to clear, launch report and a step-back
' navigation that closes open overlays before the form itself. BuildSummaryText turns the current
' selections and dates into one descriptive string, and records the dates in the shared _saveDates
' field. Closing the form hands focus back to MainForm's lot search.
Imports App.Forms
Imports DataEntry
Imports Localization
Imports mySWTOOL.melraRel.MyButton

Namespace Reports
Partial Public Class DataEntryForm2
    Inherits Form

    Friend WithEvents Ht2Column As DataGridViewTextBoxColumn
    Friend WithEvents Ht3Column As DataGridViewTextBoxColumn
    Friend WithEvents Hn1Column As DataGridViewTextBoxColumn
    Friend WithEvents HlgSrnoColumn As DataGridViewTextBoxColumn
    Friend WithEvents HlSrnoColumn As DataGridViewTextBoxColumn
    Friend WithEvents DescriptionLabel As Label
    Friend WithEvents LotDescButton As StylishButton
    ''' <summary>
    ''' Non-blank text in LotDescTextBox, not a checkbox, is what turns on the location-list clause
    ''' in BuildSummaryText.
    ''' </summary>
    Friend WithEvents LotDescTextBox As TextBox


    ''' <summary>
    ''' Returns the user to MainForm. It makes TabPage1 visible, opens the lot search drop-down and
    ''' puts the caret in the lot search box. The close itself is never cancelled.
    ''' </summary>
    Private Sub OnFormClosingActivate(sender As Object, e As System.Windows.Forms.FormClosingEventArgs)
        My.Forms.MainForm.TabPage1.Visible = True
        My.Forms.MainForm.DgLotSearch.ShowDropDown()
        My.Forms.MainForm.TxtLotSearch.Select()
    End Sub
    ''' <summary>
    ''' F8 goes through ClearButton.PerformClick so the button's own click logic runs. Escape or
    ''' Alt+F4 marks the key handled and steps back through OnNavigateNext, which closes the form
    ''' only when no overlay grid or panel is open.
    ''' </summary>
    Private Sub OnFormKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F8 Then
            ClearButton.PerformClick()
        ElseIf e.KeyCode = Keys.F10 Then
            OnLaunchReportClick(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            OnNavigateNext(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The form is hidden while it is arranged and scaled, and shown only near the end. Any
    ''' exception before MyBase.Show skips the remaining setup and the Show call, and only
    ''' Err.Description is displayed.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            ScreenScaler.ScaleGridColumns(ResultGrid, -1)
            DgHColListData.DbSourceFile = DataHelpers.CurrentPath & StringTable.StringAt7164()
            ScreenScaler.ScaleGridColumns(BsObData, -1)
            LoadSecondGridData()
            ' Column captions come from RecordValues at the ImportModule index constants, so the
            ' headers follow the imported record configuration rather than fixed text.
            DgHLocCol.HeaderText = ImportModule.RecordValues(ImportModule.ObjectIndex)
            ObFolderColumn.HeaderText = ImportModule.RecordValues(ImportModule.FolderIndex)
            BsObData.Columns(StringTable.LookupString17253()).HeaderText = ImportModule.RecordValues(ImportModule.FolderIndex)
            BsObData.Columns(StringTable.LookupString17254()).HeaderText = ImportModule.RecordValues(ImportModule.SecondFieldIndex)
            BsObData.Columns(StringTable.LookupString17255()).HeaderText = ImportModule.RecordValues(ImportModule.LocationIndex)
            BsObData.Columns(StringTable.LookupString17256()).HeaderText = ImportModule.RecordValues(ImportModule.NumberIndex)

            ' A column is visible only when its caption is not BlankText. For example, if
            ' RecordValues(FolderIndex) equals BlankText, the folder column in BsObData is hidden.
            BsObData.Columns(StringTable.LookupString17253()).Visible = IIf(ImportModule.RecordValues(ImportModule.FolderIndex) = StringTable.BlankText(), False, True)
            BsObData.Columns(StringTable.LookupString17254()).Visible = IIf(ImportModule.RecordValues(ImportModule.SecondFieldIndex) = StringTable.BlankText(), False, True)
            BsObData.Columns(StringTable.LookupString17255()).Visible = IIf(ImportModule.RecordValues(ImportModule.LocationIndex) = StringTable.BlankText(), False, True)
            BsObData.Columns(StringTable.LookupString17256()).Visible = IIf(ImportModule.RecordValues(ImportModule.NumberIndex) = StringTable.BlankText(), False, True)

            GridListPanel.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetCachedText12601()
            DgHRData.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            LoadGridLayout()
            HelpBox.DbSourcePath = DataHelpers.BasePath
            ' The mode value selects a ten-column or a nine-column HelpBox layout. Within each
            ' branch the names, widths and header arrays must stay the same length (10/10/10 and
            ' 9/9/9). Widths are scaled, so 140 at a ScaleFactor of 1.25 gives 175. Entries of 1
            ' are left unscaled.
            If ImportModule.RecordValues(ImportModule.ModeIndex) = StringTable.GetString1018() Then
                HelpBox.DbFieldNames = New String() {StringTable.NameFieldText(), StringTable.StringAt6581(), StringTable.SecondFieldText(), StringTable.GetString4094(), StringTable.GetStringSlot2474(), StringTable.ThirdFieldText(), StringTable.FourthFieldText(), StringTable.HiddenFieldText(), StringTable.SecondHiddenFieldText(), StringTable.ThirdHiddenFieldText()}
                HelpBox.DbFieldWidth = New Integer() {CInt(140 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1, CInt(15 * DataHelpers.ScaleFactor)}
                HelpBox.DbGridHeadText = New String() {StringTable.CachedString15135(), StringTable.LookupString17161(), StringTable.SecondHeadText(), StringTable.StringAt7214(), StringTable.LookupString17162(), StringTable.HiddenFieldText(), StringTable.FourthFieldText(), StringTable.HiddenFieldText(), StringTable.SecondHiddenFieldText(), StringTable.ThirdHiddenFieldText()}
            Else
                HelpBox.DbFieldNames = New String() {StringTable.NameFieldText(), StringTable.SecondFieldText(), StringTable.ThirdFieldText(), StringTable.GetString4094(), StringTable.GetStringSlot2474(), StringTable.FourthFieldText(), StringTable.HiddenFieldText(), StringTable.SecondHiddenFieldText(), StringTable.ThirdHiddenFieldText()}
                HelpBox.DbFieldWidth = New Integer() {CInt(350 * DataHelpers.ScaleFactor), CInt(75 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1, 1}
                HelpBox.DbGridHeadText = New String() {StringTable.CachedString15135(), StringTable.SecondHeadText(), StringTable.HiddenFieldText(), StringTable.StringAt7214(), StringTable.LookupString17162(), StringTable.FourthFieldText(), StringTable.HiddenFieldText(), StringTable.SecondHiddenFieldText(), StringTable.ThirdHiddenFieldText()}
            End If
            ' The EndDate box is filled from PeriodStart and the StartDate box from PeriodEnd.
            ' BuildSummaryText reads EndDate into slot 1 and StartDate into slot 2, so the pairing
            ' carries through in that order.
            CType(EndDate, MaskedTextBox).Text = DateHelper.FormatDate(DataHelpers.PeriodStart, True)
            CType(StartDate, MaskedTextBox).Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)
            SecondColumn.HeaderText = ImportModule.RecordValues(ImportModule.LotNoIndex)
            ColHFolder.HeaderText = ImportModule.RecordValues(ImportModule.FolderIndex)
            ColH2.HeaderText = ImportModule.RecordValues(ImportModule.SecondFieldIndex)
            ColHLocation.HeaderText = ImportModule.RecordValues(ImportModule.LocationIndex)
            DgHNo.HeaderText = ImportModule.RecordValues(ImportModule.NumberIndex)

            ColHFolder.Visible = IIf(ImportModule.RecordValues(ImportModule.FolderIndex) = StringTable.BlankText(), False, True)
            ColH2.Visible = IIf(ImportModule.RecordValues(ImportModule.SecondFieldIndex) = StringTable.BlankText(), False, True)
            ColHLocation.Visible = IIf(ImportModule.RecordValues(ImportModule.LocationIndex) = StringTable.BlankText(), False, True)
            DgHNo.Visible = IIf(ImportModule.RecordValues(ImportModule.NumberIndex) = StringTable.BlankText(), False, True)

            ' Copies this form's title into MainForm.TextBox2.
            My.Forms.MainForm.TextBox2.Text = TitleLabel.Text
            ' Makes every ResultGrid column NotSortable, so header clicks cannot reorder the
            ' result rows.
            For Cnt As Integer = 0 To ResultGrid.ColumnCount - 1
                ResultGrid.Columns(Cnt).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            MyBase.Show()
            ' Focus is set after Show because a control on a hidden form cannot take focus.
            SecondChoice.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, vbInformation)
        End Try
    End Sub
    ''' <summary>
    ''' Acts as a back step and checks in a fixed order: DgHColListData, then DgHRData, then
    ''' GridListPanel. Only the first visible one is handled. Only when none is visible does the
    ''' form close.
    ''' </summary>
    Private Sub OnNavigateNext(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DgHColListData.Visible Then
            UpdateSelectedRowSummary(sender, e)
        ElseIf DgHRData.Visible Then
            UpdateCheckedRowSummary(sender, e)
        ElseIf GridListPanel.Visible Then
            ' Leaving GridListPanel swaps it for FifthPanel and puts focus on ActionButton instead
            ' of closing the form.
            GridListPanel.Visible = False
            FifthPanel.Visible = True
            FifthPanel.BringToFront()
            ActionButton.Focus()
        Else : Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' When FirstCheckBox is checked, every listed column becomes NotSortable; otherwise they
    ''' become Automatic. CType is needed because IIf returns Object.
    ''' </summary>
    Private Sub OnSortToggleChanged(sender As Object, e As EventArgs)
        Try
            FourthColumn.SortMode = CType(IIf(FirstCheckBox.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic), DataGridViewColumnSortMode)
            ThirdColumn.SortMode = CType(IIf(FirstCheckBox.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic), DataGridViewColumnSortMode)
            FifthColumn.SortMode = CType(IIf(FirstCheckBox.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic), DataGridViewColumnSortMode)
            FirstColumn.SortMode = CType(IIf(FirstCheckBox.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic), DataGridViewColumnSortMode)
            SecondColumn.SortMode = CType(IIf(FirstCheckBox.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic), DataGridViewColumnSortMode)
            ColHFolder.SortMode = CType(IIf(FirstCheckBox.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic), DataGridViewColumnSortMode)
            ColH2.SortMode = CType(IIf(FirstCheckBox.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic), DataGridViewColumnSortMode)
            ColHLocation.SortMode = CType(IIf(FirstCheckBox.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic), DataGridViewColumnSortMode)
            DgHNo.SortMode = CType(IIf(FirstCheckBox.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic), DataGridViewColumnSortMode)
            EighthColumn.SortMode = CType(IIf(FirstCheckBox.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic), DataGridViewColumnSortMode)
            NinthColumn.SortMode = CType(IIf(FirstCheckBox.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic), DataGridViewColumnSortMode)
        Catch ex As Exception
        End Try
        ' FillGrid runs even if a SortMode assignment threw, because the empty Catch above
        ' swallows that error.
        FillGrid()
    End Sub
    Private Sub OnLaunchReportClick(sender As Object, e As EventArgs)
        Try
            ' The report number comes from ReportHelpers.Slot55 and is passed with this form and
            ' the flags True, False, False. Any failure is shown as a critical message.
            Dim FrmNoIncre As Integer = ReportHelpers.Slot55
            ReportHelpers.ShowReportForm(FrmNoIncre, Me, True, False, False)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub OnKeyCodeForwarded(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Passes the raising control and its key code to DataHelpers.MoveFocusByKey.
        DataHelpers.MoveFocusByKey(sender, e.KeyCode)
    End Sub
    Private Sub OnHelpCheckChanged(sender As Object, e As EventArgs)
        ' HelpBox is enabled only while FirstChoice is checked. BuildSummaryText also reads
        ' HelpBox selections only under that same check.
        HelpBox.Enabled = FirstChoice.Checked
    End Sub
    Private Sub OnSelectionCheckChanged(sender As Object, e As EventArgs)
        ' Both location text boxes follow EleventhChoice. The same check gates the status-grid
        ' clause in BuildSummaryText.
        TxtHCLoc.Enabled = EleventhChoice.Checked
        TxtHFNL.Enabled = EleventhChoice.Checked
    End Sub
    ''' <summary>
    ''' Builds the result by appending to the function-name variable. Each clause is prefixed with
    ''' GetString1053 while the text so far trims to BlankText, and with GetString1052 after that.
    ''' This gives the first clause a different lead-in from the later ones.
    ''' </summary>
    Private Function BuildSummaryText() As String
        BuildSummaryText = StringTable.BlankText()

        If FirstChoice.Checked Then
            ' Element 0 of HelpIDArr is skipped, so Length > 1 means at least one id. For example,
            ' with Length 3 the ids at 1 and 2 are joined by GetString1076, no separator follows
            ' the last one, and CloseListText closes the list.
            If HelpBox.HelpIDArr.Length > 1 Then
                BuildSummaryText += IIf(BuildSummaryText.Trim = StringTable.BlankText(), StringTable.GetString1053(), StringTable.GetString1052()) & StringTable.LookupString17163()
                For chhv As Integer = 1 To HelpBox.HelpIDArr.Length - 1
                    BuildSummaryText += HelpBox.HelpIDArr(chhv).ToString & IIf(chhv < HelpBox.HelpIDArr.Length - 1, StringTable.GetString1076(), StringTable.BlankText())
                Next
                BuildSummaryText += StringTable.CloseListText()
            End If
        End If
        If EleventhChoice.Checked Then
            Try
                ' CVArr starts with an unused slot 0, and each checked row grows it by one through
                ' ReDim Preserve. For example, if rows 0 and 2 are checked, the length becomes 3
                ' with their values at indices 1 and 2. This matches the start-at-1 loop below.
                Dim CVArr(0) As Object
                Dim CVArrIndex As Integer = 1
                For CnCount As Integer = 0 To StatusGrid.RowCount - 1
                    ' If a cell value cannot convert to Boolean, an exception is raised and the
                    ' empty Catch drops this whole status clause from the summary.
                    If CType(StatusGrid.Item(TxtHStatus.Name, CnCount).Value, Boolean) Then
                        ReDim Preserve CVArr(CVArrIndex)
                        CVArr(CVArrIndex) = StatusGrid.Item(TxtHbl.Name, CnCount).Value
                        CVArrIndex += 1
                    End If
                Next
                If CVArr.Length > 1 Then
                    BuildSummaryText += IIf(BuildSummaryText.Trim = StringTable.BlankText(), StringTable.GetString1053(), StringTable.GetString1052()) & StringTable.LookupString17164()
                    For cnhv As Integer = 1 To CVArr.Length - 1
                        BuildSummaryText += CVArr(cnhv).ToString & IIf(cnhv < CVArr.Length - 1, StringTable.GetString1076(), StringTable.BlankText())
                    Next
                    BuildSummaryText += StringTable.CloseListText()
                End If
            Catch
            End Try
        End If
        Try
            If LotDescTextBox.Text.Trim <> StringTable.BlankText() Then
                Dim CVArr(0) As Object
                Dim CVArrIndex As Integer = 1
                For CnCount As Integer = 0 To BsObData.RowCount - 1
                    ' Takes the DgHLocCol value from each BsObData row whose ColHLocBox cell is
                    ' checked, using the same slot-0-unused array pattern as the status clause.
                    If CType(BsObData.Item(ColHLocBox.Name, CnCount).Value, Boolean) Then
                        ReDim Preserve CVArr(CVArrIndex)
                        CVArr(CVArrIndex) = BsObData.Item(DgHLocCol.Name, CnCount).Value
                        CVArrIndex += 1
                    End If
                Next
                If CVArr.Length > 1 Then
                    BuildSummaryText += IIf(BuildSummaryText.Trim = StringTable.BlankText(), StringTable.GetString1053(), StringTable.GetString1052()) & StringTable.LookupString17261()
                    For cnhv As Integer = 1 To CVArr.Length - 1
                        ' Unlike the help and status lists, each location value is wrapped on both
                        ' sides in GetString1059.
                        BuildSummaryText += StringTable.GetString1059() & CVArr(cnhv).ToString & StringTable.GetString1059() & IIf(cnhv < CVArr.Length - 1, StringTable.GetString1076(), StringTable.BlankText())
                    Next
                    BuildSummaryText += StringTable.CloseListText()
                End If
            End If
        Catch
        End Try
        ' Slots 1 and 2 of the shared _saveDates field are overwritten on every call with the
        ' save-format dates; slot 0 is not touched here.
        _saveDates(1) = EndDate.SetDateInSaveFormat
        _saveDates(2) = StartDate.SetDateInSaveFormat
        ' Four cases: both dates set, only the first, only the second, or neither, which appends
        ' nothing. Val converts each date to a number, so only its leading numeric part is
        ' appended.
        If _saveDates(1) <> StringTable.BlankText() Or _saveDates(2) <> StringTable.BlankText() Then
            BuildSummaryText += IIf(BuildSummaryText.Trim = StringTable.BlankText(), StringTable.GetString1053(), StringTable.GetString1052())
            If _saveDates(1) <> StringTable.BlankText() And _saveDates(2) <> StringTable.BlankText() Then
                BuildSummaryText += StringTable.LookupString17262() & Val(_saveDates(1)) & StringTable.LookupString17263() & Val(_saveDates(2))
            ElseIf _saveDates(1) <> StringTable.BlankText() Then
                BuildSummaryText += StringTable.LookupString17262() & Val(_saveDates(1))
            ElseIf _saveDates(2) <> StringTable.BlankText() Then
                BuildSummaryText += StringTable.LookupString17264() & Val(_saveDates(2))
            End If
        End If
        ' The choice clause is added only when SixthChoice is unchecked. It checks ThirdChoice,
        ' then FifthChoice, then FourthChoice, and the first checked one wins. If none is checked,
        ' only the lead-in separator is appended.
        If Not SixthChoice.Checked Then
            BuildSummaryText += IIf(BuildSummaryText.Trim = StringTable.BlankText(), StringTable.GetString1053(), StringTable.GetString1052())
            If ThirdChoice.Checked Then
                BuildSummaryText += StringTable.LookupString17265()
            ElseIf FifthChoice.Checked Then
                BuildSummaryText += StringTable.LookupString17266()
            ElseIf FourthChoice.Checked Then
                BuildSummaryText += StringTable.LookupString17267()
            End If
        End If
        ' The result stays BlankText when no clause applied, for example with nothing selected, no
        ' dates and SixthChoice checked.
        Return BuildSummaryText
    End Function

End Class
End Namespace
