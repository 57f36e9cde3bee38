' Saves a data entry and then prepares the form for the next one. SaveClicked first refuses the
' save if the month in DatePicker1 is flagged in DataHelpers.ScoreGrid for the current mode. It
' then calls SaveRecord, and on success it keeps the saved date text and either re-runs LoadEntry,
' opens the follow-up GetPanel12, or refreshes the grid and resets the form. LoadEntry does the
' reset: it checks the attempt limit and mode permissions, clears and defaults every entry
' control, works out the next document number and opens Panel1 while disabling GridPanel. The two
' routines share _savedDateText, which SaveClicked writes and LoadEntry reads so that a new entry
' keeps the last saved date, and _editingExisting, which LoadEntry clears.
Option Explicit On
Imports mySWTOOL
Imports myGTOOL
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Private AltIndex As Integer
    Private _amountValue As Double
    Private IsBrowsing As Boolean
    Private _savedDateText As String
    Private _isBusy As Boolean
    Private IsEntryPanelOpen As Boolean
    Private _amountA As Double
    Private _amountB As Double


    ''' <summary>
    ''' Handles the save request. The period check runs before SaveRecord, so a flagged month blocks
    ''' the save without touching any data.
    ''' </summary>
    Private Sub SaveClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '检查是否为该期间开始出货
        Try
            ' A month outside 1 to 12 skips the ScoreGrid check entirely. AdminRole reads column 6
            ' and ModeSummary reads column 7, and any other mode is never blocked here.
            Dim period As Integer = DateHelper.ParseMonth(Me.DatePicker1.Text)
            If period >= 1 And period <= 12 Then
                If CurrentMode = AdminRole Then
                    If DataHelpers.ScoreGrid(period, 6) = 1 Then
                        MsgBox(StringTable.GetString1065, MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf CurrentMode = ModeSummary Then
                    If DataHelpers.ScoreGrid(period, 7) = 1 Then
                        MsgBox(StringTable.GetString1065, MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If

            ' _editingExisting is captured before SaveRecord and put back afterwards, so whatever
            ' SaveRecord does to it, the branch below still sees whether this save edited an
            ' existing record.
            Dim wasEditing As Boolean = _editingExisting
            If SaveRecord() Then
                ' This is read by LoadEntry, so the next blank entry opens on the date just saved
                ' instead of the work date.
                _savedDateText = Me.DatePicker1.Text
                _editingExisting = wasEditing
                If CloseRequested Then
                    LoadEntry(sender, e)
                Else
                    ' The follow-up panel opens only when all three hold: the DetailPromptFlag
                    ' setting equals GetString1018, the mode is ModeSummary, and
                    ' SkipDetailCheckBox is unchecked.
                    If ImportModule.RecordValues(ImportModule.DetailPromptFlag) = StringTable.GetString1018() And CurrentMode = ModeSummary And SkipDetailCheckBox.Checked = False Then
                        ' Only a new record gets the generated description, built from the date
                        ' and the trimmed document number, so an edited record keeps its existing
                        ' text.
                        If _editingExisting = False Then Me.GetTextBox32.Text = StringTable.LocalizedText7566 & Me.DatePicker1.Text & StringTable.LocalizedText7567 & Me.Textbox1.Text.Trim
                        If Me.GetTextBox12.Value = 0 Then Me.GetTextBox12.Text = Me.Textbox2.Text
                        ' Panel1 is disabled while GetPanel12 is shown on top, so the user must
                        ' deal with the follow-up panel before going back to the entry.
                        Me.Panel1.Enabled = False
                        Me.GetPanel12.Visible = True : Me.GetPanel12.BringToFront() : Me.GetCheckBox1.Focus()
                    Else
                        ' Without the follow-up, the grid is refreshed with -1 and the form is
                        ' reset straight away.
                        RefreshGrid(-1) : ResetForm()
                    End If
                End If
            End If

        Catch ex As Exception
            ' Inside the Catch, the VB Err object carries the caught exception, so its description
            ' is what the user sees.
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares a blank entry. It returns early, leaving Panel1 as it was, when the attempt limit
    ''' is exceeded or the mode lacks permission.
    ''' </summary>
    Private Sub LoadEntry(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '重头戏开始
        _isBusy = False
        ' The comparison is strictly greater. With MaxAttempts 3, a count of 3 still passes and a
        ' count of 4 is blocked.
        If DataHelpers.LimitAttempts Then
            If _attemptCount > DataHelpers.MaxAttempts Then
                MsgBox(StringTable.LocalizedText7568, MsgBoxStyle.Information)
                Me.DataGrid1.Focus()
                Exit Sub
            End If
        End If

        Try
            ' And binds tighter than Or, so this reads as (ModeSummary without AllowOutbound) or
            ' (AdminRole without AllowInbound). Other modes are never blocked here.
            If CurrentMode = ModeSummary And DataHelpers.AllowOutbound = False Or CurrentMode = AdminRole And DataHelpers.AllowInbound = False Then
                MsgBox(StringTable.LocalizedText7569, MsgBoxStyle.Information)
                Me.DataGrid1.Focus()
                Exit Sub
            End If

            Call DataHelpers.CenterPanel(Me, Panel1) : Call DataHelpers.CenterPanel(Me, EntryPanel)
            Call DataHelpers.CenterPanel(Me, GetPanel3) : Call DataHelpers.CenterPanel(Me, GetPanel02) : Call DataHelpers.CenterPanel(Me, ExtraPanel) : Call DataHelpers.CenterPanel(Me, SidePanel) : Call DataHelpers.CenterPanel(Me, OptionsPanel) : Call DataHelpers.CenterPanel(Me, GetPanel12)

            Me.GetLabel174.Text = StringTable.EmptyText
            Me.Button7.Enabled = True
            Me._amountValue = 0
            Me._lastRowIndex = Me.DataGrid1.RowCount
            Me.ColumnIndex = Me.DataGrid1.Columns(GetTextColumn20.Name).Index
            Me.CurrentId = 0
            ' Modes other than the four listed leave _comboIndex at its previous value.
            Select Case CurrentMode
                Case AdminRole
                    If IncludeMatches Then
                        _comboIndex = ImportModule.RecordValues(ImportModule.AltCenterIndex)
                    Else
                        _comboIndex = ImportModule.RecordValues(ImportModule.CenterIndex)
                    End If
                Case ModeSummary
                    _comboIndex = ImportModule.RecordValues(ImportModule.SummaryCenterIndex)
                Case CategoryTransfer
                    Me.TransferRadio.Checked = True : _comboIndex = ImportModule.RecordValues(ImportModule.TransferCenterIndex)
                Case CategoryExpense
                    Me.ExpenseRadio.Checked = True : _comboIndex = ImportModule.RecordValues(ImportModule.ExpenseCenterIndex)
            End Select

            ' ConfigureGrid runs after the mode-based center index is chosen. The next line can
            ' still override that index when HighlightEmptySecond is set and _viewMode is 1.
            Me.ConfigureGrid(sender, e)
            If HighlightEmptySecond And _viewMode = 1 Then _comboIndex = ImportModule.RecordValues(ImportModule.HighlightCenterIndex)
            If HighlightEmptySecond Then
                EditButton.Visible = IIf(_viewMode = 1 And CurrentMode = ModeSummary, True, False)
            Else
                EditButton.Visible = IIf(CurrentMode = ModeSummary Or CurrentMode = AdminRole, True, False)
            End If

            Me.SetControlsEnabled(True)
            Me.RecordId = 0
            Me.GetQuantityTextbox.Text = StringTable.EmptyText

            ' ModeSummary and CategoryTransfer use Choice29, and every other mode uses Choice38.
            AltIndex = IIf(CurrentMode = ModeSummary Or CurrentMode = CategoryTransfer, BalanceTools.Choice29, BalanceTools.Choice38)
            CenterHelpBox.SetHelpValue(_comboIndex)   '物流中心
            HelpIndex = DataHelpers.TargetObject(DataHelpers.DefaultCenterKey)
            AccountHelpBox.SetHelpValue(HelpIndex)

            ' A stored value of -1 or less means no default, and ModeCombo keeps its current
            ' selection.
            If ImportModule.RecordValues(ImportModule.DefaultModeIndex) > -1 Then ModeCombo.SelectedIndex = ImportModule.RecordValues(ImportModule.DefaultModeIndex)

            GetEnabledCheckBox.Checked = False : DefaultFlagCheckBox.Checked = False

            ' If reading the setting throws, the exception is swallowed and the checkbox stays
            ' unchecked from the line above.
            Try
                DefaultFlagCheckBox.Checked = IIf(DataHelpers.TargetObject(DataHelpers.DefaultFlagKey) = StringTable.GetString1018, True, False)
            Catch ex As Exception
            End Try

            ReferenceTextbox.Text = StringTable.EmptyText : MemoTextbox.Text = StringTable.EmptyText : GetActiveCheckBox2.Checked = False : Me._amountA = 0 : Me._amountB = 0
            Me.GetWarningTextbox.Text = IIf(CurrentMode = AdminRole, ImportModule.RecordValues(ImportModule.InboundWarning), ImportModule.RecordValues(ImportModule.OutboundWarning))
            If CurrentMode = ModeSummary Or CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
                Try
                    ' The next number is the query result plus one. For example, "41" becomes 42,
                    ' and an empty or non-numeric result gives Val 0, so the number becomes 1. If
                    ' the first query throws, the same query is retried with a different closing
                    ' fragment.
                    Textbox1.Text = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7326 & _documentCode & StringTable.StringAt7322 & CStr(_viewMode) & StringTable.LocalizedText7570, True)) + 1
                Catch
                    Textbox1.Text = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7326 & _documentCode & StringTable.StringAt7322 & CStr(_viewMode) & StringTable.StringAt7327, True)) + 1
                End Try
                ' When NumberLength is positive, the number is padded with the '0' character to
                ' that length. For example, a length of 5 turns 42 into 00042.
                If ImportModule.RecordValues(ImportModule.NumberLength) > 0 Then Textbox1.Text = DataHelpers.PadNumber(Textbox1.Text, ImportModule.RecordValues(ImportModule.NumberLength), "0"c)
            End If
            Label2.Visible = False : PlainTextBox1.Visible = False : GetRadioButton23.Visible = False : GetRadioButton13.Visible = False : GetButton1.Visible = False
            GetVerifyGstinButton.Visible = False : PrintButton.Visible = False : GetButton04.Visible = False
            ' In ModeSummary, users whose stored role matches ManagerRoleText or GetString1018 get
            ' type index 1. Everyone else gets the configured DefaultTypeIndex.
            If (DataHelpers.SettingsStore(DataHelpers.RoleKey) = StringTable.ManagerRoleText Or DataHelpers.SettingsStore(DataHelpers.RoleKey) = StringTable.GetString1018) And CurrentMode = ModeSummary Then TypeCombo.SelectedIndex = 1 Else TypeCombo.SelectedIndex = Val(ImportModule.RecordValues(ImportModule.DefaultTypeIndex))
            ' DateCopyBox is filled here from the work date, before the lines below may switch
            ' DatePicker1 to the last saved date. The two can therefore differ after a save.
            Me.DatePicker1.SetDateInShowFormat(DataHelpers.WorkDate, False) : DateCopyBox.Text = Me.DatePicker1.Text
            DefaultOptionRadio.Checked = True : ModeCombo.Enabled = True
            ' These flags mark the form as a fresh, unmodified entry. This overrides the
            ' _editingExisting value that SaveClicked restored before calling this routine.
            Me.Label1.ForeColor = Color.DarkGreen : _editingExisting = False : IsDirty = False : IsBrowsing = False : DataGrid2.Rows.Clear() : UpdateControlStates2()
            If _savedDateText.Trim = StringTable.EmptyText Then
                Me.DatePicker1.SetDateInShowFormat(DataHelpers.WorkDate, False)
            Else
                Me.DatePicker1.Text = _savedDateText
            End If

            OrderNoTextbox.Text = StringTable.EmptyText
            OrderNoTextbox.Enabled = True
            OrderNoLabel.Visible = False
            GetHelpBox05.SetHelpValue(ImportModule.RecordValues(ImportModule.DefaultTypeHelp))
            GetHelpBox04.SetHelpValue(ImportModule.RecordValues(ImportModule.DefaultTradeHelp))
            GetHelpBox03.SetHelpValue(ImportModule.RecordValues(ImportModule.DefaultMineHelp))
            GetHelpBox02.SetHelpValue(ImportModule.RecordValues(ImportModule.DefaultPlasticHelp))
            GetHelpBox01.SetHelpValue(ImportModule.RecordValues(ImportModule.DefaultCardboardHelp))
            If ImportModule.RecordValues(ImportModule.ExtraHelpFlag) = StringTable.GetString1018 Then GetHelpBox1.SetHelpValue(ImportModule.RecordValues(ImportModule.DefaultExtraHelp))
            GetCheckBox01.Checked = IIf(ImportModule.RecordValues(ImportModule.DefaultVoucherFlag) = StringTable.GetString1018, True, False)
            InvoiceCheckBox.Checked = IIf(ImportModule.RecordValues(ImportModule.DefaultInvoiceFlag) = StringTable.GetString1018, True, False)
            SummaryButton.Visible = IIf(HideDetails = True And _viewMode = 1 And CurrentMode = ModeSummary, True, False)

            Me.Panel1.Visible = True : Me.Panel1.Enabled = True : Me.Panel1.BringToFront() : Me.GridPanel.Enabled = False

            GetClearButton.Visible = False : LookupButton.Enabled = True : Me.Textbox3.Text = ImportModule.RecordValues(ImportModule.DefaultRemark)

            ' When the active document has pending rows, the party and document id are copied from
            ' it. The direction radios follow the sales view or purchase view depending on
            ' DocumentType, and exactly one radio ends up checked.
            If RowsPending > 0 Then
                Me.GetComboBox3.Text = Forms2.MainForm.ActiveDocument.PartyCombo.Text
                If Forms2.MainForm.ActiveDocument.DocumentType = StringTable.CachedString700 Then
                    ExpenseRadio.Checked = IIf(Forms2.MainForm.SalesView.Direction = BalanceTools.Choice01, True, False)
                Else
                    ExpenseRadio.Checked = IIf(Forms2.MainForm.PurchaseView.Direction = BalanceTools.Choice01, True, False)
                End If
                TransferRadio.Checked = Not ExpenseRadio.Checked
                Me.RecordId = Forms2.MainForm.ActiveDocument.DocumentId
            End If

            Me.IsEntryPanelOpen = False

            If IncludeMatches Then Me.GetComboBox5.Text = CStr(DataHelpers.RunCounter)

            If HighlightEmptyFourth Then
                ' The integer 18 is converted implicitly to the text of the box.
                TaxRateTextbox.Enabled = True : TaxRateTextbox.Text = 18
            End If

            If _hasDefaultSelection = False Then
                DefaultSelectCombo.SelectedIndex = 1
            End If

            ' A stored rounding flag of 0 forces rounding index 3. Any other value leaves the
            ' combo unchanged.
            If ImportModule.RecordValues(ImportModule.DefaultRoundingFlag) = 0 Then
                RoundingCombo.SelectedIndex = 3
            End If

            Try
                GetItemsGrid.Rows.Clear()
            Catch ex As Exception
            End Try

            ' Only a PrintFlagMode of 1 hides and unchecks the box. Any other value shows it
            ' checked.
            If ImportModule.RecordValues(ImportModule.PrintFlagMode) <> 1 Then
                Me.GetActiveCheckBox.Visible = True : Me.GetActiveCheckBox.Checked = True
            Else
                Me.GetActiveCheckBox.Checked = False : Me.GetActiveCheckBox.Visible = False
            End If

            SetControlsEnabled2(True)
            ' Focus is set last, after Panel1 has been made visible and enabled, so the date is
            ' the first field the user edits.
            Me.DatePicker1.Focus()

        Catch ex As Exception
            ' Unlike SaveClicked, failures here are shown as critical, with the error source as
            ' the title.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub

End Class
End Namespace
