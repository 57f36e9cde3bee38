' This code drives the edit workflow of a master/detail form: selecting a row in ItemsGrid opens
' it in FooterPanel, and the delete, save and edit handlers work on that record and its DetailGrid
' rows. Row selection loads the record (via LoadRecord) and then calls RefreshEditState, so the
' flags set there (_hasError, _isBusy, _categoryIndex) shape what later calls see. Deletion asks
' for two confirmations and then runs DataHelpers.ExecuteNonQuery statements built from
' _filterText and the record key. Saving validates the header, stores it, and switches to
' EditPanel for detail entry, and OnEditClick reopens an existing detail row there.
' HandleBackAction closes whichever overlay is on top before closing the form.
Imports myGTOOL
Imports System.Data.OleDb
Imports Localization
Imports App.Forms
Namespace App
Partial Public Class ReportForm2
    Inherits Form
    ''' <summary>
    ''' Acts only for an existing record in Mode 1 when SelectedIndex equals CompareValue; in every
    ''' other case the controls keep their current state. Any exception, such as a missing current
    ''' row, is swallowed, and the assignments already made stay in place.
    ''' </summary>
    Public Sub RefreshEditState()
        Try
            If Mode = 1 And _isNewRecord = False Then
                Select Case SelectedIndex
                    Case CompareValue
                        StatusComboBox.SelectedIndex = 1
                        StatusComboBox.Enabled = False
                        LockedCheckBox.Checked = True
                        LockGroup.Enabled = False
                        SwitchLabel.Visible = False
                        ' OnGridRowChanged sets _hasError to True just before calling this method,
                        ' so on row selection the grid cell decides: a non-blank value in that
                        ' column disables the date, reference, remark and confirm controls.
                        If _hasError = True Then
                            If ItemsGrid.CurrentRow.Cells(StringTable.GetText3665()).Value.ToString.Trim <> StringTable.Blank() Then
                                DateTextbox.Enabled = False : ReferenceTextbox.Enabled = False : RemarkTextbox.Enabled = False : ConfirmButton.Enabled = False
                            Else
                                DateTextbox.Enabled = True : ReferenceTextbox.Enabled = True : RemarkTextbox.Enabled = True : ConfirmButton.Enabled = True
                            End If
                        Else
                            DateTextbox.Enabled = True : ReferenceTextbox.Enabled = True : RemarkTextbox.Enabled = True : ConfirmButton.Enabled = True
                        End If
                End Select
            End If
        Catch
        End Try
    End Sub
    Public Sub OnGridRowChanged(ByVal sender As Object, ByVal e As EventArgs)
        If ItemsGrid.RowCount > 0 Then
            If IsNothing(ItemsGrid.CurrentRow) = False Then
                ' When the form is not in alternate mode, a row whose numeric value in this column
                ' is nonzero only shows a message and is not opened. Val("") gives 0, so such a
                ' row passes, while Val("12") gives 12 and stops here. If the cell's Value is
                ' Nothing, ToString throws and the empty Catch lets processing go on.
                If IsAlternate = False Then
                    Try
                        If Val(ItemsGrid.CurrentRow.Cells(StringTable.GetText3663()).Value.ToString) <> 0 Then
                            MsgBox(StringTable.CachedString5399(), MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    Catch
                    End Try
                End If
                ' For a new record, the buttons and inputs are enabled first and then disabled
                ' again only when the type column holds 1 or 2 and the other cell is blank. For
                ' example, a row with "2" and an empty cell leaves editing locked and swaps the
                ' NewButton caption.
                If _isNewRecord = True Then
                    FifthButton.Enabled = True : ThirdButton.Enabled = True : EditButton.Enabled = True : DeleteButton.Enabled = True : NewButton.Text = StringTable.GetString906()
                    ConfirmButton.Enabled = True : OwnerCodeBox.Enabled = True : FirstComboBox.Enabled = True : SecondComboBox.Enabled = True : GetCombo2.Enabled = True
                    If Val(ItemsGrid.CurrentRow.Cells(StringTable.CachedString5400()).Value.ToString) = 2 Or Val(ItemsGrid.CurrentRow.Cells(StringTable.CachedString5400()).Value.ToString) = 1 Then
                        If ItemsGrid.CurrentRow.Cells(StringTable.GetString3861()).Value = StringTable.Blank() Then
                            FifthButton.Enabled = False : ThirdButton.Enabled = False : EditButton.Enabled = False : DeleteButton.Enabled = False : NewButton.Text = StringTable.CachedString5401()
                            ConfirmButton.Enabled = False : OwnerCodeBox.Enabled = False : FirstComboBox.Enabled = False : SecondComboBox.Enabled = False : GetCombo2.Enabled = False
                        End If
                    End If
                End If
                ' The current row and column indexes are kept in _columnWidth and _helpPage.
                _columnWidth = ItemsGrid.CurrentCell.RowIndex : _helpPage = ItemsGrid.CurrentCell.ColumnIndex
                ' The key read here becomes _categoryIndex, the value that OnDeleteClick appends
                ' to its statements.
                _categoryIndex = ItemsGrid.CurrentRow.Cells(StringTable.GetText3667()).Value
                Try
                    ' _hasError must be True before RefreshEditState runs so that its cell check
                    ' applies. _isBusy is cleared only at the end of the Try, so it stays True if
                    ' loading throws.
                    _hasError = True : _isBusy = True
                    MainPanel.Visible = False : RefreshButton.Visible = False : OrderButton.Visible = False : SortButton.Visible = False : FilterButton.Visible = False
                    Me.FooterPanel.Enabled = True : Me.FooterPanel.Visible = True : Me.FooterPanel.BringToFront()
                    LoadRecord() : RefreshEditState()
                    ' The manual-entry option can be changed only while the record has no detail
                    ' rows.
                    If DetailGrid.RowCount > 0 Then ManualCheckBox.Enabled = False Else ManualCheckBox.Enabled = True
                    ' The empty Then branch keeps ModeSwitcher as it is only when both _editMode
                    ' and Mode are 1. Any other combination hides it.
                    If _editMode = 1 And Mode = 1 Then
                    Else
                        ModeSwitcher.Visible = False
                    End If
                    ' The page controls appear only for an existing record whose _editMode is not
                    ' 9 and whose CategoryComboBox index is 1.
                    If _editMode <> 9 And _isNewRecord = False Then
                        If CategoryComboBox.SelectedIndex = 1 Then
                            PageLabel.Visible = True : PageButton.Visible = True
                        Else
                            PageLabel.Visible = False : PageButton.Visible = False
                        End If
                    Else
                        PageLabel.Visible = False : PageButton.Visible = False
                    End If
                    _isBusy = False : NoteTextbox.Focus()
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletion runs in this order: eligibility checks, a lookup of a linked charge id, two
    ''' confirmations, removal of linked records, and then either the archive-period branch (which
    ''' exits early) or removal of the main rows followed by removal of the grid row and a reload.
    ''' </summary>
    Private Sub OnDeleteClick(ByVal sender As Object, ByVal e As EventArgs)
        ' If the lookup below fails, linkedChargeId stays 0. The confirmation text then omits the
        ' linked part, and the charge statement at the later step is skipped.
        Dim linkedChargeId As Integer = 0
        Try
            If ItemsGrid.RowCount >= 1 Then
                If IsNothing(ItemsGrid.CurrentRow) = False Then
                    If Mode = 1 And _isNewRecord = False Then
                        ' In Mode 1, an existing record can be deleted only when its status cell,
                        ' trimmed and upper-cased, equals StatusText upper-cased.
                        If ItemsGrid.CurrentRow.Cells(StringTable.GetText3668()).Value.ToString.ToUpper.Trim <> StringTable.StatusText().ToUpper Then
                            MsgBox(StringTable.GetText3669(), MsgBoxStyle.Information) : Exit Sub
                        End If
                    End If
                    Try
                        If IsAlternate = False Then
                            If Val(ItemsGrid.CurrentRow.Cells(StringTable.GetText3663()).Value.ToString) <> 0 Then
                                MsgBox(StringTable.CachedString5402(), MsgBoxStyle.Critical, StringTable.GetText3671()) : Exit Sub
                            End If
                        End If
                    Catch
                    End Try
                    Try
                        ' The integer returned by ExecuteNonQuery, called with False as the third
                        ' argument, is used as an id. Values of 0 or less mean there is no linked
                        ' charge.
                        linkedChargeId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString5403() & _filterText & StringTable.GetText3677() & _categoryIndex, False)
                    Catch
                    End Try
                    ' The first prompt defaults to No (DefaultButton2). IIf evaluates both
                    ' branches, so the extra cell is read even when linkedChargeId is 0, and any
                    ' error from that read goes to the outer Catch.
                    If MsgBox(StringTable.CachedString5404() & ItemsGrid.CurrentRow.Cells(StringTable.GetText3673()).Value.ToString & StringTable.GetText3674() & ItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2616()).Value.ToString & StringTable.GetCachedString2820() & IIf(linkedChargeId > 0, StringTable.CachedString5405() & ItemsGrid.CurrentRow.Cells(StringTable.CachedString5406()).Value.ToString, StringTable.Blank()), MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                        If MsgBox(StringTable.GetText3675(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                            ' Confirmed is set before any statement runs. _categoryIndex is
                            ' re-read from the current row so that the key matches the row the
                            ' user confirmed.
                            Confirmed = True : _categoryIndex = ItemsGrid.CurrentRow.Cells(StringTable.GetText3667()).Value
                            If _isNewRecord = False Then
                                Dim linkedId As Integer = 0
                                linkedId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString5407() & _filterText & StringTable.GetText3677() & _categoryIndex, False)
                                ' In Mode 1, linked records are removed without asking. In other
                                ' modes a further prompt appears, where No abandons the whole
                                ' delete before anything else is removed, and IsDirty chooses
                                ' which of two statements runs.
                                If linkedId > 0 Then
                                    If Mode = 1 Then
                                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString5408() & linkedId, True, True, StringTable.Blank()) : DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString5409() & linkedId, False, True, StringTable.Blank())
                                    Else
                                        If MsgBox(StringTable.CachedString5410(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo, StringTable.GetText3671()) = MsgBoxResult.Yes Then 'Warning Message
                                            If IsDirty Then
                                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString5411() & linkedId, False, True, StringTable.Blank())
                                            Else
                                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString5412() & linkedId, False, True, StringTable.Blank())
                                            End If
                                        Else : Exit Sub
                                        End If
                                    End If
                                End If
                            End If
                            If linkedChargeId > 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString5413() & linkedChargeId, False, True, StringTable.Blank())
                            Try
                                If IsAlternate = False Then
                                    If Val(ItemsGrid.CurrentRow.Cells(StringTable.GetText3663()).Value.ToString) <> 0 Then
                                        If MsgBox(StringTable.CachedString5414(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                                            Try
                                                Dim sourceId As Integer = Val(ItemsGrid.CurrentRow.Cells(StringTable.GetText3663()).Value.ToString),
                                                    periodValue As Integer = Val(ItemsGrid.CurrentRow.Cells(StringTable.GetText3683()).Value.ToString),
                                                    extraValue As Integer = Val(ItemsGrid.CurrentRow.Cells(StringTable.GetText3684()).Value.ToString),
                                                    periodConnection As OleDbConnection,
                                                    periodFile As String = StringTable.Blank() : Dim ownsConnection As Boolean = False
                                                ' The archive branch needs both sourceId and
                                                ' periodValue to be positive. If either is not,
                                                ' nothing is deleted here, yet the Exit Sub below
                                                ' still skips the normal delete.
                                                If sourceId > 0 And periodValue > 0 Then
                                                    ' When periodValue differs from
                                                    ' DataHelpers.RunCounter, the target is a separate
                                                    ' database file. Its name is built from ArchivePath,
                                                    ' the company number passed through PadText with 5
                                                    ' and "0", and Mid(periodValue, 3, 2), which gives
                                                    ' "23" for 2023. If that file is missing, the method
                                                    ' exits without deleting.
                                                    If DataHelpers.RunCounter <> periodValue Then
                                                        periodFile = ReportExporter.ArchivePath & StringTable.GetText3685() & TextFormatter.PadText(DataHelpers.CompanyNumber, 5, "0"c) & StringTable.CachedText1435() & Mid(periodValue, 3, 2) & StringTable.GetText3686() : If My.Computer.FileSystem.FileExists(periodFile) = True Then
                                                            ' ownsConnection marks a connection opened here so
                                                            ' that only this connection is closed afterwards.
                                                            ' The current-period case reuses
                                                            ' DataHelpers.Db.connectionString, which is left
                                                            ' open.
                                                            periodConnection = New OleDbConnection(StringTable.GetString1037() & periodFile) : periodConnection.Open() : ownsConnection = True
                                                        Else : Exit Sub
                                                        End If
                                                    Else : periodConnection = DataHelpers.Db.connectionString
                                                    End If
                                                    ' The first statement appends the FilterText
                                                    ' property and the second appends the _filterText
                                                    ' field, both keyed by sourceId, and both run
                                                    ' against the chosen period connection.
                                                    DataHelpers.ExecuteNonQuery(periodConnection, StringTable.GetText3687() & FilterText & StringTable.CachedString5415() & sourceId, True, True, StringTable.Blank()) : DataHelpers.ExecuteNonQuery(periodConnection, StringTable.GetText3687() & _filterText & StringTable.GetText3677() & sourceId, True, True, StringTable.Blank())
                                                    ' In this single-line If, both Close and Dispose run
                                                    ' only when ownsConnection is True.
                                                    Try : If ownsConnection = True Then periodConnection.Close() : periodConnection.Dispose()
                                                    Catch
                                                    End Try
                                                    ' After the period database, two statements keyed by
                                                    ' _categoryIndex run on the current database, and
                                                    ' then RefreshLinkedInfo updates the view.
                                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetText3689() & _categoryIndex, True, True, StringTable.Blank()) : DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetText3690() & _categoryIndex, False, True, StringTable.Blank())

                                                    RefreshLinkedInfo()
                                                End If
                                            Catch ex As Exception : MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                                            End Try
                                            ' The archive branch ends the method here, so the main
                                            ' delete, the grid row removal and ReloadItems do not
                                            ' run. Answering No also exits at the next Exit Sub.
                                            Exit Sub
                                        End If
                                        Exit Sub
                                    End If
                                End If
                            Catch
                            End Try
                            Try
                                ' The main path runs two statements keyed by _categoryIndex and
                                ' then removes the current row from ItemsGrid. If either step
                                ' fails, a message is shown but the reload below still runs.
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetText3687() & FilterText & StringTable.CachedString5415() & _categoryIndex, True, True, StringTable.Blank()) : DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetText3687() & _filterText & StringTable.GetText3677() & _categoryIndex, True, True, StringTable.Blank())
                                Dim currentRow As DataGridViewRow = ItemsGrid.CurrentRow : ItemsGrid.Rows.Remove(currentRow)
                            Catch ex As Exception : MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                            End Try
                            ReloadItems(CaptionSuffix)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' The lookup form receives this form and ItemsGrid and is shown modeless. Nothing opens when
    ''' the grid is empty.
    ''' </summary>
    Private Sub OnOpenLookupClick(sender As System.Object, e As System.EventArgs)
        If ItemsGrid.RowCount > 0 Then
            My.Forms.LookupForm.CallerForm = Me : My.Forms.LookupForm.SourceGrid = ItemsGrid : My.Forms.LookupForm.Show()
        End If
    End Sub


    ''' <summary>
    ''' The conditions are checked in priority order and only the first match acts: overlay panels
    ''' first, then open dropdowns, then the footer, and closing the form comes last. For example,
    ''' with FooterPanel visible and StatusComboBox dropped down, one back action only collapses the
    ''' list. The next one calls OnNextClick or OnFormActivated, depending on whether EditPanel is
    ''' visible.
    ''' </summary>
    Public Sub HandleBackAction(ByVal sender As Object, ByVal e As EventArgs)
        If ImportPanel.Visible = True Then
            CancelEdit(sender, e)
        ElseIf GetListPanel.Visible = True Then
            CloseListPanel(sender, e)
        ElseIf ExportPanel.Visible = True Then
            ShowGridView(sender, e)
        ElseIf HistoryPanel.Visible = True Then
            CloseHistoryPanel(sender, e)
        ElseIf SearchPanel.Visible = True Then
            CloseSearchPanel(sender, e)
        ElseIf DetailInfoPanel.Visible = True Then
            OnDetailBackClicked(sender, e)
        ElseIf BackPanel.Visible = True Then
            OnBackClicked(sender, e)
        ElseIf Me.FooterPanel.Visible = True And StatusComboBox.DroppedDown = True Then
            StatusComboBox.DroppedDown = False
        ElseIf Me.FooterPanel.Visible = True And TypeComboBox.DroppedDown = True Then
            TypeComboBox.DroppedDown = False
        ElseIf ItemPanel.Visible = True And SecondComboBox.DroppedDown = True Then
            SecondComboBox.DroppedDown = False
        ElseIf GroupPanel.Visible = True And GroupComboBox.DroppedDown = True Then
            GroupComboBox.DroppedDown = False
        ElseIf Me.FooterPanel.Visible = True And EditPanel.Visible = True Then
            OnNextClick(sender, e)
        ElseIf Me.FooterPanel.Visible = True And EditPanel.Visible = False Then
            OnFormActivated(sender, e)
        ElseIf MainPanel.Visible = True Then
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Passes the visibility flag to GridTool.SetBtnVis along with the toolbar buttons and the
    ''' search boxes.
    ''' </summary>
    Public Sub SetButtonsVisible(ByVal isVisible As Boolean)
        myGTOOL.GridTool.SetBtnVis(isVisible, EditButton, NewButton, DeleteButton, FifthButton, FifthButton, FourthButton, KeywordBox, FilterBox, Nothing, Nothing, Nothing)
    End Sub
    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As EventArgs)
        ' An empty date stops the save before any other check.
        If DateTextbox.Text = StringTable.Blank() Then
            MsgBox(StringTable.CachedString5416()) : DateTextbox.Focus() : Exit Sub
        End If
        ' The date checked depends on IsAlternate: DatePicker when it is False and FirstDate when
        ' it is True. For an out-of-range date, answering Yes continues only when the compact
        ' CurrentYearKey is later than the entered date, which is what the empty Then branch
        ' allows. Any other answer returns focus to the date.
        If IsAlternate = False And AppUtils.IsInRange(DatePicker.Text) = False Then
            Select Case MsgBox(StringTable.CachedString5417() & PeriodHelpers.CurrentYearKey & StringTable.GetText3694() & PeriodHelpers.NextYearKey & StringTable.GetText3695(), MsgBoxStyle.Information + MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    If DateHelper.ToCompactDate(PeriodHelpers.CurrentYearKey) > DateHelper.ToCompactDate(DatePicker.Text) Then
                    Else
                        MsgBox(StringTable.GetText3696() & PeriodHelpers.NextYearKey & StringTable.GetStringSlot2593(), MsgBoxStyle.Information) : DatePicker.Focus() : Exit Sub
                    End If
                Case MsgBoxResult.No
                    DatePicker.Focus() : Exit Sub
            End Select
        ElseIf IsAlternate = True And AppUtils.IsInRange(FirstDate.Text) = False Then
            Select Case MsgBox(StringTable.CachedString5417() & PeriodHelpers.CurrentYearKey & StringTable.GetText3694() & PeriodHelpers.NextYearKey & StringTable.GetText3695(), MsgBoxStyle.Information + MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    If DateHelper.ToCompactDate(PeriodHelpers.CurrentYearKey) > DateHelper.ToCompactDate(FirstDate.Text) Then
                    Else
                        MsgBox(StringTable.GetText3696() & PeriodHelpers.NextYearKey & StringTable.GetStringSlot2593(), MsgBoxStyle.Information) : FirstDate.Focus() : Exit Sub
                    End If
                Case MsgBoxResult.No
                    FirstDate.Focus() : Exit Sub
            End Select
        ElseIf RestrictCheckBox.Checked = True Then
            ' CallByName reads the property named by the string from the active settings entry. An
            ' owner code equal to it is rejected. Otherwise FirstComboBox must be at index 1: it
            ' is set there automatically, and the user must save again.
            If OwnerCodeBox.Text.Trim.ToUpper = CallByName(DataHelpers.SettingsStore(DataHelpers.ActiveIndex), StringTable.GetCachedString2859(), CallType.Get) Then
                MsgBox(StringTable.CachedString5418(), MsgBoxStyle.Information) : OwnerCodeBox.Focus() : Exit Sub
            Else
                If FirstComboBox.SelectedIndex <> 1 Then
                    MsgBox(StringTable.CachedString5419(), MsgBoxStyle.Information) : FirstComboBox.SelectedIndex = 1 : FirstComboBox.Focus() : Exit Sub
                End If
            End If
        End If
        ' _isAddingRow is False for a new detail row, while OnEditClick sets it to True for an
        ' existing one. In alternate mode a failed SaveRecord stops here, but otherwise its result
        ' is ignored.
        _isAddingRow = False : If IsAlternate = True Then
            If SaveRecord() = False Then Exit Sub
        Else
            SaveRecord()
        End If
        ' While a detail row is being entered, the footer is disabled and the toolbar buttons are
        ' hidden.
        PrepareDetailEntry(sender, e) : Me.FooterPanel.Enabled = False : SetButtonsVisible(False)
        EditPanel.Visible = True : EditPanel.BringToFront() : GetReminderCheck.Visible = False : DataHelpers.ShowBackground(Me, EditPanel)
        Try
            ' All detail inputs are cleared so that no values carry over from a previous row.
            SixthTextBox.Clear() : SixteenthTextBox.Clear() : FifteenthTextBox.Clear() : FifthTextBox.Clear() : FourteenthTextBox.Clear() : NinthTextBox.Clear() : TenthTextBox.Clear() : ExtraTextBox.Clear() : TwelfthTextBox.Clear()
            SecondTextBox.Clear() : ThirteenthTextBox.Clear() : SeventhTextBox.Clear() : FourthTextBox.Clear() : EighthTextBox.Clear() : EleventhTextBox.Clear() : FirstTextBox.Clear() : ThirdTextBox.Clear()
            ' When OptionCheckBox is shown, the radio choice mirrors it and is locked. Otherwise
            ' the default radio is chosen and the user may change it.
            If OptionCheckBox.Visible = True Then
                If OptionCheckBox.Checked = True Then SecondaryRadio.Checked = True Else DefaultRadio.Checked = True 'Defalut
                OptionGroup.Enabled = False
            Else 'Defalut
                DefaultRadio.Checked = True : SecondaryRadio.Checked = False : OptionGroup.Enabled = True
            End If
            DefaultOptionRadio.Checked = True
            ' For an existing record, GroupComboBox copies SourceComboBox's text unless the source
            ' index is 0 or 5. When CategoryComboBox is at index 0, the group is reset to its
            ' first entry instead.
            If _isNewRecord = False Then
                If CategoryComboBox.SelectedIndex <> 0 Then
                    If SourceComboBox.SelectedIndex > 0 And SourceComboBox.SelectedIndex <> 5 Then GroupComboBox.Text = SourceComboBox.Text
                Else
                    GroupComboBox.SelectedIndex = 0
                End If
            End If
            If ManualCheckBox.Checked = True Then DefaultRadio.Focus() Else StartTextBox.Focus()
            ' The reminder check appears only when all four conditions hold, and it always starts
            ' unchecked. The empty Catch hides any failure in this setup block.
            If _editMode = 1 And _isNewRecord = True And IsAlternate = True And EighteenthLabel.Text = StringTable.DecodedText3104() Then
                GetReminderCheck.Visible = True : GetReminderCheck.Checked = False
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reopens the selected detail row for editing. The row and column position goes into
    ''' _cellPadding and _cellSpacing and the row key into _currentSubKey before LoadDetailRecord
    ''' reads it. In alternate mode, OnRecalcClick then recomputes the values, and focus goes to the
    ''' manual or the standard first field.
    ''' </summary>
    Private Sub OnEditClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If DetailGrid.RowCount >= 1 Then
                If IsNothing(DetailGrid.CurrentRow) = False Then
                    _isAddingRow = True : Me.FooterPanel.Enabled = False : EditPanel.Visible = True : EditPanel.BringToFront()
                    _cellPadding = DetailGrid.CurrentCell.RowIndex : _cellSpacing = DetailGrid.CurrentCell.ColumnIndex
                    _currentSubKey = DetailGrid.CurrentRow.Cells(StringTable.GetText3667()).Value
                    LoadDetailRecord() : If IsAlternate = True Then OnRecalcClick(sender, e)
                    If ManualCheckBox.Checked = True Then SixteenthTextBox.Focus() Else StartTextBox.Focus()
                End If
            End If
        Catch ex As Exception : MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub


End Class
End Namespace
