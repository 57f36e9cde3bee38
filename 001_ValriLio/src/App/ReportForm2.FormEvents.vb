' Lays out the form's controls and handles its keyboard and grid events. RefreshLayout runs on
' both Load and FormClosing. It hides the form and arranges it. It then sets control visibility,
' combo lists and display texts, branching on _isNewRecord, Mode and the flags IsCompact, IsDirty
' and _editMode. It also runs a command built from _filterText, then picks a panel to show from
' IsAlternate, FilterLevel and whether the grid has rows. ResetForm puts the form into an empty
' entry state on FooterPanel; it is used when the grid is empty and from the F2 key. HandleKeyDown
' maps Escape, Alt+F4 and the function keys to actions, depending on which panel is visible and
' which button is enabled.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm2
    Inherits Form

    ''' <summary>
    ''' The outer Try reports any failure in the main body in a message box and skips the rest of
    ''' that body. The blocks after it, for ModeButton, the period controls, ExtraButton2,
    ''' AutoPrintCheck and the sort and group boxes, still run afterwards.
    ''' </summary>
    Private Sub RefreshLayout(sender As Object, e As EventArgs) Handles Me.FormClosing, MyBase.Load
        ' Nothing later in this method enables these two buttons again.
        AddButton.Enabled = False
        ActionButton1.Enabled = False
        ' A nonzero FilterLevel marks the form busy before layout starts. The branches further
        ' down load the record for that level.
        If FilterLevel <> 0 Then
            _isBusy = True
        End If
        ' The only place in this method that shows GetContentPanel again is the _editMode 1 case
        ' for existing records in Mode 1.
        GetContentPanel.Visible = False
        Try
            ' The form stays hidden while controls are rearranged. Each branch of the panel
            ' selection near the end calls MyBase.Show once its layout is set, so an exception
            ' thrown before that point leaves the form hidden.
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            ' ExtraButton1 tracks _isNewRecord directly. It is shown for new records only.
            ExtraButton1.Visible = _isNewRecord
            If _isNewRecord = True Then
                StoreButton.Visible = True
                GetPanel1.Visible = True
                GetPanel1.BringToFront()
                StorePanel.Visible = True
                StorePanel.BringToFront()
                GetHeaderPanel.Visible = False
                PartyGstin = StringTable.GetText3618()
                ' In Mode 1 a new record hides StoreButton and GetPanel1 again right after they
                ' were shown, which leaves only StorePanel in front.
                If Mode = 1 Then
                    ' _filterText and FilterText are set as a pair in every branch. _filterText is
                    ' later appended to SearchText and to the command text, and FilterText is
                    ' appended to FooterText.
                    _filterText = StringTable.GetString4008()
                    FilterText = StringTable.GetString4009()
                    TitleLabel.Text = StringTable.CachedString5368()
                    StoreButton.Visible = False
                    GetPanel1.Visible = False
                    GetPanel1.SendToBack()
                Else
                    _filterText = StringTable.GetString4010()
                    FilterText = StringTable.GetString4011()
                    TitleLabel.Text = StringTable.CachedString5369()
                End If
                ViewModeCombo.Visible = False
                ViewModeLabel.Visible = False
                OptionControl1.Visible = False
                OptionControl2.Visible = False
                GetLabel5.Visible = True
                GetCombo2.Visible = True
                GetDueLabel.Visible = False
                GetPriorityBox.Visible = False
            Else
                GetLabel5.Visible = False
                GetCombo2.Visible = False
                StoreButton.Visible = False
                GetHeaderPanel.Visible = False
                PartyGstin = StringTable.GetString847()
                If Mode = 1 Then
                    ' The compact layout disables the new, close and print buttons and hides the
                    ' tool buttons. Without these it offers only viewing.
                    If IsCompact = True Then
                        NewEntryButton.Enabled = False
                        CloseButton.Enabled = False
                        PrintButton.Enabled = False
                        GetButton1.Visible = False
                        ToolButton1.Visible = False
                        ToolButton2.Visible = False
                        GetButton2.Visible = False
                        ToolButton3.Visible = False
                        _filterText = StringTable.GetString4002()
                        FilterText = StringTable.GetString4003()
                        TitleLabel.Text = StringTable.CachedString5370()
                        GetDueLabel.Visible = False
                        GetPriorityBox.Visible = False
                    Else
                        ' IsDirty selects a different pair of filter strings. In both cases the
                        ' title then depends on whether SelectedIndex equals CompareValue.
                        If IsDirty = True Then
                            _filterText = StringTable.GetString4898()
                            FilterText = StringTable.CachedString5371()
                            If SelectedIndex = CompareValue Then
                                TitleLabel.Text = StringTable.CachedString5372()
                            Else
                                TitleLabel.Text = StringTable.CachedString5373()
                            End If
                            NewEntryButton.Enabled = False
                            CloseButton.Enabled = False
                            PrintButton.Enabled = False
                            GetButton1.Visible = False
                            ToolButton1.Visible = False
                            ToolButton2.Visible = False
                            GetButton2.Visible = False
                            ToolButton3.Visible = False
                            GetDueLabel.Visible = False
                            GetPriorityBox.Visible = False
                        Else
                            _filterText = StringTable.GetString4004()
                            FilterText = StringTable.GetString4005()
                            If SelectedIndex = CompareValue Then
                                TitleLabel.Text = StringTable.CachedString5374()
                            Else
                                TitleLabel.Text = StringTable.CachedString5375()
                            End If
                        End If
                        ' _editMode 1 hides three more tool buttons and brings GetContentPanel to
                        ' the front. This applies only to existing, non-compact records in Mode 1.
                        If _editMode = 1 Then
                            ToolButton1.Visible = False
                            ToolButton3.Visible = False
                            GetButton2.Visible = False
                            GetContentPanel.Visible = True
                            GetContentPanel.BringToFront()
                        End If
                        ' The due label and priority box are shown for non-compact Mode 1,
                        ' whatever IsDirty is.
                        GetDueLabel.Visible = True
                        GetPriorityBox.Visible = True
                    End If
                Else
                    _filterText = StringTable.GetString4006()
                    FilterText = StringTable.GetString4007()
                    TitleLabel.Text = StringTable.CachedString5376()
                    GetDueLabel.Visible = True
                    GetPriorityBox.Visible = True
                End If
                ' RemoveAt(7) and Insert(7) replace the eighth item of both type combos. This
                ' needs at least eight items in each list, or the call throws and the outer Catch
                ' reports it.
                TypeCombo.Items.RemoveAt(7)
                TypeCombo.Items.Insert(7, StringTable.GetString3812())
                TypeCombo2.Items.RemoveAt(7)
                TypeCombo2.Items.Insert(7, StringTable.GetString3812())
                ' ResetForm later sets this combo to 0 and then back to 1.
                ViewModeCombo.SelectedIndex = 1
                ViewModeCombo.Visible = True
                ViewModeLabel.Visible = True
                ' The statistics list is cleared before its eight entries are added. This keeps a
                ' second run of this method, on FormClosing, from duplicating them.
                StatisticsCombo.Items.Clear()
                StatisticsCombo.Items.Add(StringTable.DecodedText3051())
                StatisticsCombo.Items.Add(StringTable.SecondStatText())
                StatisticsCombo.Items.Add(StringTable.DecodedText3103())
                StatisticsCombo.Items.Add(StringTable.DecodedText3105())
                StatisticsCombo.Items.Add(StringTable.DecodedText3106())
                StatisticsCombo.Items.Add(StringTable.DecodedText3107())
                StatisticsCombo.Items.Add(StringTable.DecodedText3108())
                StatisticsCombo.Items.Add(StringTable.DecodedText3109())
            End If
            ' New records get ten invoice types and existing records get nine, and the middle
            ' entries differ. The same index therefore names a different entry in each case. Any
            ' error while filling the list is swallowed.
            Try
                If _isNewRecord = True Then
                    InvoiceTypeCombo.Items.Clear()
                    InvoiceTypeCombo.Items.Add(StringTable.GetString868())
                    InvoiceTypeCombo.Items.Add(StringTable.CachedString5308())
                    InvoiceTypeCombo.Items.Add(StringTable.GetCachedString2709())
                    InvoiceTypeCombo.Items.Add(StringTable.CachedString5309())
                    InvoiceTypeCombo.Items.Add(StringTable.CachedString5312())
                    InvoiceTypeCombo.Items.Add(StringTable.CachedString5314())
                    InvoiceTypeCombo.Items.Add(StringTable.CachedString5313())
                    InvoiceTypeCombo.Items.Add(StringTable.CachedString5377())
                    InvoiceTypeCombo.Items.Add(StringTable.CachedString5310())
                    InvoiceTypeCombo.Items.Add(StringTable.DecodedText3283())
                Else
                    InvoiceTypeCombo.Items.Clear()
                    InvoiceTypeCombo.Items.Add(StringTable.GetString868())
                    InvoiceTypeCombo.Items.Add(StringTable.CachedString5308())
                    InvoiceTypeCombo.Items.Add(StringTable.GetString3812())
                    InvoiceTypeCombo.Items.Add(StringTable.CachedString5311())
                    InvoiceTypeCombo.Items.Add(StringTable.CachedString5312())
                    InvoiceTypeCombo.Items.Add(StringTable.GetString845())
                    InvoiceTypeCombo.Items.Add(StringTable.CachedString5377())
                    InvoiceTypeCombo.Items.Add(StringTable.CachedString5310())
                    InvoiceTypeCombo.Items.Add(StringTable.DecodedText3283())
                End If
            Catch
            End Try
            ' Store and customer lists come from LoadComboItems. The customer list then gets one
            ' extra entry inserted at the top and one appended at the end. Failures are ignored
            ' and the layout continues.
            Try
                Call DataHelpers.LoadComboItems(StoreCombo)
                Call DataHelpers.LoadComboItems(CustomerCombo)
                CustomerCombo.Items.Insert(0, StringTable.FirstItemText())
                CustomerCombo.Items.Add(StringTable.DefaultValue())
            Catch
            End Try
            ' These three controls start hidden, and the period checks below may show them again.
            GetAddButton.Visible = False
            OptionButton1.Visible = False
            OptionButton2.Visible = False
            ' For new records, SearchText is built from three parts whose middle part depends on
            ' currentPeriod. For example, 2022 takes the first branch and shows both option
            ' buttons, 2020 uses CachedString5380, and 2019 uses CachedString5382.
            If _isNewRecord = True Then
                If DataHelpers.currentPeriod >= 2020 Then
                    If DataHelpers.currentPeriod >= 2021 Then
                        OptionButton1.Visible = True
                        OptionButton2.Visible = True
                        SearchText = StringTable.CachedString5378()
                        SearchText &= StringTable.CachedString5379()
                        SearchText &= StringTable.GetText3637() & _filterText
                    Else
                        SearchText = StringTable.CachedString5378()
                        SearchText &= StringTable.CachedString5380()
                        SearchText &= StringTable.GetText3637() & _filterText
                    End If
                    ' VB's And does not short-circuit, so both conditions are always evaluated
                    ' here.
                    If DataHelpers.currentPeriod >= 2021 And _editMode = 1 Then
                        ' GetAddButton is shown when any one of the four PeriodHelpers values
                        ' equals GetText3649.
                        If PeriodHelpers.InitialTitle = StringTable.GetText3649() Or PeriodHelpers.EmptyText = StringTable.GetText3649() Or PeriodHelpers.BlankValue = StringTable.GetText3649() Or PeriodHelpers.SeparatorText = StringTable.GetText3649() Then
                            GetAddButton.Visible = True
                        End If
                        ' The text changes whenever IsReady is false, even if the button stays
                        ' hidden.
                        If Not IsReady Then
                            GetAddButton.Text = StringTable.CachedString5381()
                        End If
                    Else
                        ' Here the button is shown only when IsReady is true and one of two cases
                        ' holds. In the first, the section equals GetText3649 and the separator
                        ' does not equal GetText3650. In the second, the section equals
                        ' GetText3650 and the separator equals GetText3649. For example, a section
                        ' and separator both equal to GetText3649 satisfy the first case.
                        If ((DataHelpers.currentSection = StringTable.GetText3649() And PeriodHelpers.SeparatorText <> StringTable.GetText3650()) Or (DataHelpers.currentSection = StringTable.GetText3650() And PeriodHelpers.SeparatorText = StringTable.GetText3649())) And IsReady Then
                            GetAddButton.Visible = True
                        End If
                    End If
                Else
                    SearchText = StringTable.CachedString5378()
                    SearchText &= StringTable.CachedString5382()
                    SearchText &= StringTable.GetText3637() & _filterText
                End If
            Else
                If Mode = 1 Then
                    If IsCompact = True Then
                        SearchText = StringTable.CachedString5383()
                        SearchText &= StringTable.CachedString5384()
                        SearchText &= StringTable.CachedString5385()
                        SearchText &= StringTable.GetText3636()
                        SearchText &= StringTable.GetText3637() & _filterText
                    Else
                        ' IIf evaluates both of its arguments every time and returns Object. The &
                        ' operator turns the result into text. From period 2024 on,
                        ' CachedString5387 is inserted; before that, DefaultValue is.
                        SearchText = StringTable.CachedString5386() & IIf(DataHelpers.currentPeriod >= 2024, StringTable.CachedString5387(), StringTable.DefaultValue()) & StringTable.CachedString5388()
                        SearchText &= StringTable.CachedString5384()
                        SearchText &= StringTable.CachedString5385()
                        SearchText &= StringTable.GetText3636()
                        SearchText &= StringTable.GetText3637() & _filterText
                    End If
                Else
                    SearchText = StringTable.CachedString5386() & IIf(DataHelpers.currentPeriod >= 2024, StringTable.CachedString5387(), StringTable.DefaultValue()) & StringTable.CachedString5389()
                    SearchText &= StringTable.CachedString5390()
                    SearchText &= StringTable.GetText3637() & _filterText
                End If
            End If
            If Not _isNewRecord Then
                ' The footer prefix differs for new and existing records, and FilterText follows
                ' it in both cases.
                FooterText = StringTable.CachedString5391() & FilterText
            Else
                FooterText = StringTable.CachedString5392() & FilterText
            End If
            ' CaptionSuffix is assigned only in two cases: Mode 1 existing records whose
            ' SelectedIndex equals CompareValue, or any other case with _editMode 9. Otherwise it
            ' keeps whatever value it already had.
            If Mode = 1 And Not _isNewRecord Then
                Select Case SelectedIndex
                    Case CompareValue
                        CaptionSuffix = StringTable.CachedString5393()
                End Select
            Else
                If _editMode = 9 Then
                    CaptionSuffix = StringTable.CachedString5394()
                End If
            End If
            ' An unset suffix gets a fixed replacement. A suffix that was set gets
            ' CachedString5396 appended, and each run of this method appends it again.
            If CaptionSuffix = StringTable.DefaultValue() Then
                CaptionSuffix = StringTable.CachedString5395()
            Else
                CaptionSuffix &= StringTable.CachedString5396()
            End If
            If _isNewRecord Then
                ' Runs a non-query on ConnectionHolder2's connection. The command text is
                ' CachedText1268, then _filterText, then a suffix chosen by _isNewRecord.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5397(), False, True, StringTable.DefaultValue())
            Else
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5398(), False, True, StringTable.DefaultValue())
            End If
            Try
                ' The options list is rebuilt only when the section equals GetText3649. Period
                ' 2017 gets seven entries, with GetString874 and GetText3661 where other periods
                ' have GetString884, and other periods get six. In any other section the list is
                ' left as it was.
                If DataHelpers.currentSection = StringTable.GetText3649() Then
                    If DataHelpers.currentPeriod = 2017 Then
                        OptionsCombo.Items.Clear()
                        OptionsCombo.Items.Add(StringTable.FirstItemText())
                        OptionsCombo.Items.Add(StringTable.GetString883())
                        OptionsCombo.Items.Add(StringTable.GetString874())
                        OptionsCombo.Items.Add(StringTable.GetText3661())
                        OptionsCombo.Items.Add(StringTable.GetString885())
                        OptionsCombo.Items.Add(StringTable.GetString886())
                        OptionsCombo.Items.Add(StringTable.DecodedText3129())
                    Else
                        OptionsCombo.Items.Clear()
                        OptionsCombo.Items.Add(StringTable.FirstItemText())
                        OptionsCombo.Items.Add(StringTable.GetString883())
                        OptionsCombo.Items.Add(StringTable.GetString884())
                        OptionsCombo.Items.Add(StringTable.GetString885())
                        OptionsCombo.Items.Add(StringTable.GetString886())
                        OptionsCombo.Items.Add(StringTable.DecodedText3129())
                    End If
                End If
            Catch
            End Try
            ' In the IsAlternate path, FirstPanel and FooterPanel are shown. With a nonzero
            ' FilterLevel, the busy and error flags and _categoryIndex are set before LoadRecord
            ' is called.
            If IsAlternate Then
                If FilterLevel <> 0 Then
                    _hasError = True
                    _isAddingRow = False
                    _isBusy = True
                    _categoryIndex = FilterLevel
                    Call LoadRecord()
                Else
                    _isBusy = False
                    _hasError = False
                    _isAddingRow = False
                    ' When RetryCount is positive, GetCombo4 receives the upper-cased label that
                    ' AppUtils.GetLabel returns for it.
                    If RetryCount > 0 Then
                        GetCombo4.Text = AppUtils.GetLabel(RetryCount, StringTable.DefaultValue(), False, 0).ToUpper
                    End If
                End If
                StartPanel.Visible = False
                FirstPanel.Visible = True
                FirstPanel.BringToFront()
                MainPanel.Visible = False
                DetailButton.Visible = False
                SummaryControl.Visible = False
                DetailControl1.Visible = False
                DetailControl2.Visible = False
                FooterPanel.Visible = True
                FooterPanel.BringToFront()
                ' RefreshDetailState runs before UpdateDetailView, and both run before the form is
                ' shown.
                RefreshDetailState(sender, e)
                UpdateDetailView(sender, e)
                ' A nonzero FilterLevel locks the filter inputs. SecondComboBox is locked only
                ' when TypeCombo's text matches GetCachedString2709, ignoring case, because both
                ' sides are upper-cased.
                If FilterLevel <> 0 Then
                    CheckOption1.Enabled = False
                    CheckOption2.Enabled = False
                    CheckOption3.Enabled = False
                    ExtraControl.Enabled = False
                    TypeCombo.Enabled = False
                    GetCombo4.Enabled = False
                    ExtraControl2.Enabled = False
                    ExtraControl3.Enabled = False
                    StoreCombo.Enabled = False
                    FirstComboBox.Enabled = False
                    If TypeCombo.Text.ToUpper = StringTable.GetCachedString2709().ToUpper Then
                        SecondComboBox.Enabled = False
                    End If
                End If
                MyBase.Show()
                NoteTextbox.Focus()
            Else
                ' Unlike the IsAlternate path, this one shows the form before calling
                ' OnModeChanged. It also sets _isBusy again between RefreshDetailState and
                ' UpdateDetailView.
                If FilterLevel <> 0 Then
                    _hasError = True
                    _isBusy = True
                    _categoryIndex = FilterLevel
                    Call LoadRecord()
                    StartPanel.Visible = False
                    MainPanel.Visible = False
                    DetailButton.Visible = False
                    DetailControl1.Visible = False
                    DetailControl2.Visible = False
                    FooterPanel.Visible = True
                    FooterPanel.BringToFront()
                    MyBase.Show()
                    OnModeChanged(sender, e)
                    RefreshDetailState(sender, e)
                    _isBusy = True
                    UpdateDetailView(sender, e)
                    NoteTextbox.Focus()
                Else
                    ' With no filter level, the previous-price view opens only for new records in
                    ' Mode 0. It runs before the grid is refreshed and its columns are built.
                    FirstPanel.Visible = False
                    If _isNewRecord = False Then
                        StartPanel.Visible = True
                        StartPanel.BringToFront()
                    End If
                    If _isNewRecord = True And Mode = 0 Then
                        ShowPreviousPrices(sender, e)
                    End If
                    RefreshGrid()
                    BuildColumns()
                    ' An empty grid sends the user straight to entry through ResetForm. Otherwise
                    ' the grid view is shown and the grid gets focus.
                    If DetailGrid.Rows.Count = 0 Then
                        ResetForm(sender, e)
                        MyBase.Show()
                        TypeCombo.Focus()
                    Else
                        InputPanel.Visible = False
                        FirstPanel.Visible = False
                        FooterPanel.Visible = False
                        MainPanel.Visible = True
                        DetailButton.Visible = True
                        DetailControl2.Visible = True
                        ' The summary control appears only for new records.
                        If _isNewRecord Then
                            SummaryControl.Visible = True
                        End If
                        MainPanel.BringToFront()
                        MyBase.Show()
                        DetailGrid.Focus()
                    End If
                End If
            End If
            ' This step runs after every branch and overrides earlier visibility. The earlier
            ' branches that hid these buttons all handle existing records in Mode 1, which stay
            ' hidden here. The buttons are hidden for period 2017 too and shown everywhere else.
            If DataHelpers.currentPeriod = 2017 Or (Not _isNewRecord And Mode = 1) Then
                ExtraControl.Visible = False
                GetButton1.Visible = False
                ToolButton1.Visible = False
                ToolButton3.Visible = False
                GetButton2.Visible = False
            Else
                ExtraControl.Visible = True
                GetButton1.Visible = True
                ToolButton1.Visible = True
                ToolButton3.Visible = True
                GetButton2.Visible = True
            End If
        Catch
            ' Err.Source becomes the message box title.
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
        ' This step and the ones after it sit outside the main Try, so they still apply after an
        ' error.
        If Not _isNewRecord Then
            ModeButton.Visible = True
        Else
            ModeButton.Visible = False
        End If
        Try
            If Not _isNewRecord Then
                PeriodCombo.Visible = True
                PeriodPicker.Visible = True
                PeriodLabel1.Visible = True
                PeriodLabel2.Visible = True
                ' TotalButton follows MainPanel, which shows only for existing records whose grid
                ' had rows.
                If MainPanel.Visible = True Then
                    TotalButton.Visible = True
                Else
                    TotalButton.Visible = False
                End If
            Else
                PeriodCombo.Visible = False
                PeriodPicker.Visible = False
                PeriodLabel1.Visible = False
                PeriodLabel2.Visible = False
                TotalButton.Visible = False
            End If
        Catch
        End Try
        Try
            ' The empty Then branch leaves ExtraButton2 unchanged for _editMode 1 in Mode 1. It is
            ' hidden in every other case.
            If _editMode = 1 And Mode = 1 Then
            Else
                ExtraButton2.Visible = False
            End If
        Catch
        End Try
        ' A ready new record has auto-print checked and locked when the section or any of the four
        ' PeriodHelpers values equals GetText3649.
        If _isNewRecord And (DataHelpers.currentSection = StringTable.GetText3649() Or PeriodHelpers.InitialTitle = StringTable.GetText3649() Or PeriodHelpers.EmptyText = StringTable.GetText3649() Or PeriodHelpers.BlankValue = StringTable.GetText3649() Or PeriodHelpers.SeparatorText = StringTable.GetText3649()) And IsReady = True Then
            AutoPrintCheck.Checked = True
            AutoPrintOption.Enabled = False
        End If
        ' And binds tighter than Or, so the bracket reads as: the section matches, or (the
        ' separator matches And IsReady). For example, a matching section with IsReady false still
        ' resets both boxes to index 0.
        If _editMode = 1 And _isNewRecord = True And (DataHelpers.currentSection = StringTable.GetText3649() Or PeriodHelpers.SeparatorText = StringTable.GetText3649() And IsReady) Then
            GetSortBox.SelectedIndex = 0
            GetGroupBox.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Every activation moves focus to the grid, even while another panel is in front.
    ''' </summary>
    Private Sub FocusGrid(sender As Object, e As EventArgs) Handles Me.Activated
        DetailGrid.Focus()
    End Sub

    ''' <summary>
    ''' Each time the form becomes enabled again, the grid is reloaded, but only if baseCommandText
    ''' differs from DefaultValue.
    ''' </summary>
    Private Sub ReturnToGridIfEnabled(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If DataHelpers.baseCommandText <> StringTable.DefaultValue() Then
                RefreshGrid()
                DetailGrid.Focus()
            End If
        End If
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Alt+F4 is tested before the plain F4 branch, so it always acts as Escape. Marking the
        ' key handled means Alt+F4 does not also close the form through the default handling.
        If (e.Alt And e.KeyCode = Keys.F4) Or e.KeyCode = Keys.Escape Then
            If ExpandPanel.Visible Then
                CloseExpandedView(sender, e)
            Else
                HandleBackAction(sender, e)
            End If
            e.Handled = True
        ElseIf e.KeyCode = Keys.F1 Then
            If SearchPanel.Visible And SixteenthTextBox.Focused Then
                SelectSearchItem(sender, e)
            ElseIf FooterPanel.Visible Then
                If DateTextbox.Focused And ConfirmButton.Enabled Then
                    SelectReturnedItem(sender, e)
                ElseIf LookupBox.Focused Then
                    HandleFormLoad(sender, e)
                ElseIf RowSelectBox.Focused Then
                    OnPlaceholderChanged(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F2 And GetListPanel.Visible = False Then
            e.Handled = True
            If ExpandPanel.Visible Then
                SearchExpandedView(sender, e)
            ElseIf MainPanel.Visible And NewEntryButton.Enabled Then
                ResetForm(sender, e)
            ElseIf FooterPanel.Visible And NewItemButton.Enabled Then
                OnSaveClick(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F3 And GetListPanel.Visible = False Then
            e.Handled = True
            If ExpandPanel.Visible Then
                MoveExpandedToStore(sender, e)
            ElseIf MainPanel.Visible And CloseButton.Enabled Then
                OnGridRowChanged(sender, e)
            ElseIf FooterPanel.Visible And NextRowButton.Enabled Then
                OnEditClick(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F4 And GetListPanel.Visible = False Then
            e.Handled = True
            ' F4 with ExpandPanel visible does nothing, but the key is still marked handled.
            If ExpandPanel.Visible Then

            ElseIf MainPanel.Visible And PrintButton.Enabled Then
                OnDeleteClick(sender, e)
            ElseIf FooterPanel.Visible And DeleteItemButton.Enabled Then
                DeleteNewItem(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F6 And GetListPanel.Visible = False Then
            If ExpandPanel.Visible Then
                CloseExpandedView(_decimalPlaces, e)
            ElseIf SearchPanel.Visible Then
                FinishSearch(sender, e)
            ElseIf FooterPanel.Enabled Then
                OnFormActivated(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F8 Then
            If MainPanel.Visible Then
                OnOpenLookupClick(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If MainPanel.Visible Then
                OnPlaceholderClick2(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            If GetListPanel.Visible Then
                AddListItem(sender, e)
            ElseIf ExpandPanel.Visible Then
                CompleteExpandedView(sender, e)
            ElseIf SearchPanel.Visible And ThirdButton.Enabled Then
                SelectAllResults(sender, e)
            ElseIf FooterPanel.Enabled And FifthButton.Enabled Then
                ValidateAndSave(sender, e)
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only where it is attached with AddHandler.
    ''' </summary>
    Private Sub HandleCellClick(sender As Object, e As DataGridViewCellEventArgs)
        Call DataHelpers.SyncCellText(e, NameTextbox, Nothing)
        ' In Mode 0 for new records, the item-name check runs after the clicked cell's text has
        ' been copied.
        If _isNewRecord And Mode = 0 Then
            Call CheckItemNameCleared()
        End If
        If IsCompact = False And _editMode <> 9 Then
            ' Val reads the leading number of the cell text. For example, "12.5" gives 12.5 and
            ' shows the button, while "abc" gives 0 and hides it. The check is skipped in compact
            ' mode and for _editMode 9.
            If Val(DetailGrid.CurrentRow.Cells(StringTable.GetText3663()).Value.ToString) <> 0 Then
                GetSaveButton.Visible = True
            Else
                GetSaveButton.Visible = False
            End If
        End If
    End Sub

    Private Sub ResetForm(sender As Object, e As EventArgs)
        ' Clears the error, dirty and busy flags and the item count, so the next entry starts from
        ' an empty state.
        _hasError = False
        _isDirty = False
        EighteenthLabel.Text = StringTable.DefaultValue()
        SeventeenthLabel.Text = StringTable.DefaultValue()
        _isBusy = False
        ' Setting index 0 here and 1 further down means the index changes twice. A change handler
        ' on this combo therefore runs even if the index was already 1.
        ViewModeCombo.SelectedIndex = 0
        ExtraTextbox1.Visible = False
        ExtraTextbox2.Visible = False
        SecondComboBox.Visible = False
        TwentyFirstLabel.Visible = False
        FirstPanel.Visible = False
        ' FooterPanel and CancelPanel are positioned on the form before FooterPanel is made
        ' visible.
        Call DataHelpers.PositionPanel(Me, FooterPanel)
        Call DataHelpers.PositionPanel(Me, CancelPanel)
        _itemCount = 0
        MainPanel.Visible = False
        TotalButton.Visible = False
        DetailButton.Visible = False
        DetailControl1.Visible = False
        DetailControl2.Visible = False
        FooterPanel.Visible = True
        FooterPanel.Enabled = True
        FooterPanel.BringToFront()
        LockCheck.Checked = False
        LockCheck.Enabled = True
        ViewModeCombo.SelectedIndex = 1
        ' The label is cleared again after each checkbox change, so it ends up empty whatever
        ' those changes write to it.
        EighteenthLabel.Text = StringTable.DefaultValue()
        CheckOption2.Checked = False
        EighteenthLabel.Text = StringTable.DefaultValue()
        CheckOption3.Checked = False
        EighteenthLabel.Text = StringTable.DefaultValue()
        CheckOption1.Checked = False
        EighteenthLabel.Text = StringTable.DefaultValue()
        ' -1 clears the store selection. GetCombo2 needs at least one item for index 0.
        StoreCombo.SelectedIndex = -1
        GetCombo2.SelectedIndex = 0
        Call SetButtonsVisible(True)
        FifthButton.Enabled = True
        ThirdButton.Enabled = True
        NewItemButton.Enabled = True
        DeleteItemButton.Enabled = True
        NextRowButton.Text = StringTable.GetString906()
        ConfirmButton.Enabled = True
        StoreCombo.Enabled = True
        FirstComboBox.Enabled = True
        SecondComboBox.Enabled = True
        GetCombo2.Enabled = True
        FourthButton.Visible = True
        FifthButton.Visible = True
        Call RefreshEditState()
        ' TypeCombo is not re-enabled in this method. If it is still disabled from a nonzero
        ' FilterLevel, focus goes to DatePicker.
        If TypeCombo.Enabled Then
            TypeCombo.Focus()
        Else : DatePicker.Focus()
        End If
        ' Same pattern as in RefreshLayout: HeaderButton is hidden unless _editMode is 1 and Mode
        ' is 1.
        If _editMode = 1 And Mode = 1 Then
        Else
            HeaderButton.Visible = False
        End If
        ' The period controls show only for existing records, while PeriodLabel3 and PeriodButton
        ' are always hidden after a reset.
        If Not _isNewRecord Then
            PeriodCombo.Visible = True
            PeriodPicker.Visible = True
        Else
            PeriodCombo.Visible = False
            PeriodPicker.Visible = False
        End If
        PeriodLabel3.Visible = False
        PeriodButton.Visible = False
    End Sub
End Class
End Namespace
