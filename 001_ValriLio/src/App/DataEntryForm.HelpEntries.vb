' Loads a chosen party's details from the database into this entry form and keeps the tax-type
' combo consistent with the party's state. A click shows an address panel over a disabled Panel1.
' OnCodeValidated reconciles the address state with StateTextbox, re-derives the tax type, then
' hides the panel and re-enables Panel1. LoadRecord runs only for a positive RecordId: it sets
' lookup filters and reads tax id, party type, address, link, credit and limit data through the
' shared DataConnection, then ends by calling SaveHelpEntries to run its statements and set a help
' box's filter. OnModeChanged toggles OptionalTextbox and reruns LoadRecord; most lookups sit in
' Try blocks with empty Catch, so a failed query leaves that field unchanged and loading goes on.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.MyHelpTextBox
Imports mySWTOOL.melraRel.myTextbox1

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Panel1 is disabled while the address panel is up so the main fields cannot be edited behind
    ''' it; OnCodeValidated is the step that enables it again.
    ''' </summary>
    Private Sub ShowPanelOnClick(sender As Object, e As EventArgs)
        Me.Panel1.Enabled = False
        AddressPanel.BringToFront()
        AddressPanel.Visible = True
        AddressLine1Textbox.Focus()
    End Sub

    ''' <summary>
    ''' Runs when the address panel is confirmed; it must leave Panel1 enabled again, which is why
    ''' those lines come last and after every prompt.
    ''' </summary>
    Private Sub OnCodeValidated(sender As Object, e As EventArgs)
        ' The comparison ignores case and surrounding spaces; SkipStateCheck suppresses the
        ' prompt. DefaultButton2 makes No the default, so pressing Enter keeps the existing
        ' StateTextbox value.
        If AddressStateTextbox.Text.ToUpper.Trim <> StateTextbox.Text.ToUpper.Trim And Not Forms.DataHelpers.SkipStateCheck Then
            If MsgBox(Localization.StringTable.GetString8603 & StateTextbox.Text & Localization.StringTable.GetString8604 & AddressStateTextbox.Text & Localization.StringTable.GetString8605, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                StateTextbox.Text = AddressStateTextbox.Text
            End If
        End If
        ' Tax type follows the stored state setting: index 1 when StateTextbox equals it, index 2
        ' when it differs. An existing 1 or 2 only changes after a Yes; index 0 is replaced
        ' without asking. Example: setting "A", state "B", combo at 1, prompt answered Yes, combo
        ' becomes 2. Here the text is compared without trimming or upper-casing.
        If StateTextbox.Text.Trim <> Localization.StringTable.BlankText Then
            If TaxTypeCombo.SelectedIndex = 1 And Forms.DataHelpers.SettingsStore(Forms.DataHelpers.StateSettingKey) <> StateTextbox.Text Then
                If MsgBox(Localization.StringTable.GetString8606, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    TaxTypeCombo.SelectedIndex = 2
                End If
            ElseIf TaxTypeCombo.SelectedIndex = 2 And Forms.DataHelpers.SettingsStore(Forms.DataHelpers.StateSettingKey) = StateTextbox.Text Then
                If MsgBox(Localization.StringTable.GetString8607, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    TaxTypeCombo.SelectedIndex = 1
                End If
            ElseIf TaxTypeCombo.SelectedIndex = 0 Then
                If Forms.DataHelpers.SettingsStore(Forms.DataHelpers.StateSettingKey) = StateTextbox.Text Then
                    TaxTypeCombo.SelectedIndex = 1
                Else
                    TaxTypeCombo.SelectedIndex = 2
                End If
            End If
        End If
        ' Closing steps undo ShowPanelOnClick and move focus to Button7.
        AddressPanel.Visible = False
        Me.Panel1.Enabled = True
        Me.Button7.Focus()
    End Sub

    ''' <summary>
    ''' Fills the form from the record named by RecordId. TaxIdTextbox and _amountValue are cleared
    ''' first, so a RecordId of 0 or an early failure leaves them blank and 0. The outer Try
    ''' swallows any exception, so a failure part way silently skips every remaining step.
    ''' </summary>
    Private Sub LoadRecord()
        TaxIdTextbox.Text = Localization.StringTable.BlankText
        Dim partyType As Integer = 0
        _amountValue = 0
        Try
            If RecordId > 0 Then
                ' RecordId is concatenated into the filter text; the role picks the admin or user
                ' condition between the two fixed parts.
                GetHelpBox3.DbCondition = Localization.StringTable.StringAt7219 & IIf(CurrentMode = AdminRole, Forms2.MainForm.Conditions.AdminCondition, Forms2.MainForm.Conditions.UserCondition) & Localization.StringTable.StringAt7205 & RecordId
                ' The radio button picks which of two prefixes builds the linked help box filter.
                If GetModeRadio.Checked Then
                    LinkedHelpBox.DbCondition = Localization.StringTable.GetString8608 & RecordId
                Else
                    LinkedHelpBox.DbCondition = Localization.StringTable.GetString8609 & RecordId
                End If
                AltIndex = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.StringAt7245 & RecordId)
                GetQuantityTextbox.Text = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.NameQuery & RecordId, True)

                ' With a blank date the tax id query has no date part; otherwise the save-format
                ' date from DatePicker1 is inserted twice between three fixed pieces.
                If Forms.DateHelper.IsBlankDateValue(DatePicker1.Text) Then
                    TaxIdTextbox.Text = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.CachedText1527 & RecordId, True)
                Else
                    TaxIdTextbox.Text = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.CachedText1527 & RecordId & Localization.StringTable.GetString8610 & DatePicker1.SetDateInSaveFormat & Localization.StringTable.GetString8611 & DatePicker1.SetDateInSaveFormat & Localization.StringTable.GetString8612, True)
                End If
                partyType = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8613 & RecordId, True)
                ' Re-enabled on every load so a lock set for party type 4 on a previous record
                ' does not carry over.
                FilterCombo.Enabled = True
                ' For voucher types 2, 3, 7 and 9 the registration combo is left as it was.
                If VoucherTypeCombo.SelectedIndex <> 2 And VoucherTypeCombo.SelectedIndex <> 3 And VoucherTypeCombo.SelectedIndex <> 7 And VoucherTypeCombo.SelectedIndex <> 9 Then
                    ' Order matters: party type 2 or 3, or a blank tax id for the active party
                    ' (main when AltPartyCheckBox is unchecked, alt when checked), wins first and
                    ' gives 1. Example: party type 4 with a blank main tax id and the box
                    ' unchecked gives 1, and FilterCombo stays enabled.
                    If partyType = 2 Or partyType = 3 Or (TaxIdTextbox.Text = Localization.StringTable.BlankText And AltPartyCheckBox.Checked = False) Or (AltTaxIdTextbox.Text = Localization.StringTable.BlankText And AltPartyCheckBox.Checked = True) Then
                        RegistrationCombo.SelectedIndex = 1
                    ElseIf partyType = 4 Then
                        RegistrationCombo.SelectedIndex = 0
                        FilterCombo.SelectedIndex = 3
                        FilterCombo.Enabled = False
                    ElseIf partyType = 0 Or partyType = 1 Or partyType = 5 Or partyType = 6 Then
                        RegistrationCombo.SelectedIndex = 0
                    ElseIf AltTaxIdTextbox.Text <> Localization.StringTable.BlankText And AltPartyCheckBox.Checked = True Then
                        RegistrationCombo.SelectedIndex = 0
                    Else
                        RegistrationCombo.SelectedIndex = 1
                    End If
                End If
                ' MatchLabel is updated only when AltPartyCheckBox is checked; otherwise it keeps
                ' its earlier visibility, which still gates the state fill below.
                If AltPartyCheckBox.Checked Then
                    If DataEntry.ImportModule.RecordValues(IIf(CurrentMode = AdminRole, DataEntry.ImportModule.AdminStateIndex, DataEntry.ImportModule.UserStateIndex)) = RecordId Then
                        MatchLabel.Visible = True
                    Else
                        MatchLabel.Visible = False
                    End If
                End If
                ' StateTextbox is filled only when MatchLabel is hidden. Non-admin with override:
                ' overwrite from the database when blank or RunCounter is below 2023. Non-admin
                ' without override: copy the address state only when state is blank, address state
                ' is not, and RunCounter is below 2023. Admin: fall back to the stored state
                ' setting when blank.
                If MatchLabel.Visible = False Then
                    If CurrentMode <> AdminRole Then
                        If OverrideCheckBox.Checked Then
                            If StateTextbox.Text.Trim = Localization.StringTable.BlankText Or Forms.DataHelpers.RunCounter < 2023 Then
                                StateTextbox.Text = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8614 & RecordId, True)
                            End If
                        ElseIf StateTextbox.Text.Trim = Localization.StringTable.BlankText And AddressStateTextbox.Text.Trim <> Localization.StringTable.BlankText And Forms.DataHelpers.RunCounter < 2023 Then
                            StateTextbox.Text = AddressStateTextbox.Text
                        End If
                    Else
                        If StateTextbox.Text.Trim = Localization.StringTable.BlankText Then
                            StateTextbox.Text = Forms.DataHelpers.SettingsStore(Forms.DataHelpers.StateSettingKey)
                        End If
                    End If
                End If
                ' Every step up to the help entries runs only when not editing an existing entry.
                If Not _editingExisting Then
                    Try
                        ' The address is read only from RunCounter 2023 upward, the complement of
                        ' the below-2023 state branches above.
                        If Forms.DataHelpers.RunCounter >= 2023 Then
                            Dim command As New OleDbCommand(Localization.StringTable.AddressQuery & RecordId & Localization.StringTable.GetString8615, Forms.DataHelpers.DataConnection.Connection)
                            Dim reader As OleDbDataReader = command.ExecuteReader
                            ' Only the first row is used; HasRows reports whether the result had
                            ' any row at all.
                            reader.Read()
                            If reader.HasRows Then
                                ' With override checked a found row is ignored and the fields keep
                                ' their values; with no row and override checked all address
                                ' fields are cleared; with no row and no override they keep
                                ' earlier values.
                                If Not OverrideCheckBox.Checked Then
                                    AddressLine1Textbox.Text = reader(Localization.StringTable.GetStringSlot2426).ToString.Trim
                                    AddressLine2Textbox.Text = reader(Localization.StringTable.GetStringSlot2427).ToString.Trim
                                    AddressLine3Textbox.Text = reader(Localization.StringTable.GetStringSlot2428).ToString.Trim
                                    CityTextbox.Text = reader(Localization.StringTable.GetStringSlot2430).ToString.Trim
                                    DistrictTextbox.Text = reader(Localization.StringTable.GetStringSlot2429).ToString.Trim
                                    PinCodeTextbox.Text = reader(Localization.StringTable.GetStringSlot2431).ToString.Trim
                                    AddressStateTextbox.Text = reader(Localization.StringTable.GetStringSlot2432).ToString.Trim
                                    GetMaskedBox1.Text = reader(Localization.StringTable.GetStringSlot2424).ToString.Trim
                                End If
                            ElseIf OverrideCheckBox.Checked Then
                                AddressLine1Textbox.Text = Localization.StringTable.BlankText
                                AddressLine2Textbox.Text = Localization.StringTable.BlankText
                                AddressLine3Textbox.Text = Localization.StringTable.BlankText
                                CityTextbox.Text = Localization.StringTable.BlankText
                                DistrictTextbox.Text = Localization.StringTable.BlankText
                                PinCodeTextbox.Text = Localization.StringTable.BlankText
                                AddressStateTextbox.Text = Localization.StringTable.BlankText
                                GetMaskedBox1.Text = Localization.StringTable.BlankText
                            End If
                            Forms.DataHelpers.CloseReader(command, reader, Nothing)
                        End If
                    Catch
                    End Try
                    ' The link lookups run only when the link setting is non-blank.
                    If Forms.DataHelpers.SettingsStore(Forms.DataHelpers.LinkSettingKey) <> Localization.StringTable.BlankText Then
                        Try
                            Dim isLinked As Boolean = IIf(Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8616 & RecordId) = Localization.StringTable.FlagValue, True, False)
                            If isLinked Then
                                Dim linkId As Integer = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.LocalizedText7561 & RecordId)
                                ' This query goes through _connectionHolder's connection, not
                                ' DataConnection, using the id read just before.
                                GetCategoryCombo3.Text = Forms.DataHelpers.GetFieldValue(_connectionHolder.Connection, Localization.StringTable.LocalizedText7562 & linkId)
                                ' Text containing the marker string gives supply type 2, any other
                                ' non-blank text gives 3, and blank text leaves the combo
                                ' unchanged.
                                If GetCategoryCombo3.Text.IndexOf(Localization.StringTable.GetString8617) > -1 Then
                                    SupplyTypeCombo.SelectedIndex = 2
                                ElseIf GetCategoryCombo3.Text.Trim <> Localization.StringTable.BlankText Then
                                    SupplyTypeCombo.SelectedIndex = 3
                                End If
                                ReferenceTextbox.Text = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8618 & RecordId)
                                Try
                                    ' A value of 0 or less leaves the secondary help box as it
                                    ' was; its own Try keeps a failure here from reaching the
                                    ' outer handler.
                                    Dim helpValue As Integer = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8619 & RecordId)
                                    If helpValue > 0 Then
                                        GetSecondaryHelpBox.SetHelpValue(helpValue)
                                    End If
                                Catch
                                End Try
                            End If
                        Catch
                        End Try
                    End If
                    ' Voucher types 2, 7 and 9 force tax type 2 without a prompt.
                    If VoucherTypeCombo.SelectedIndex = 7 Or VoucherTypeCombo.SelectedIndex = 2 Or VoucherTypeCombo.SelectedIndex = 9 Then
                        TaxTypeCombo.SelectedIndex = 2
                    Else
                        If StateTextbox.Text.Trim <> Localization.StringTable.BlankText Then
                            ' Admin derives the party's state from the first two characters of the
                            ' tax id via LookupValue; a tax id shorter than two characters sets
                            ' index 1 directly.
                            If CurrentMode = AdminRole Then
                                If TaxIdTextbox.Text.Trim <> Localization.StringTable.BlankText And TaxIdTextbox.Text.Trim.Length > 1 Then
                                    Dim stateName As String = DataEntry.ImportModule.LookupValue(Mid(TaxIdTextbox.Text.Trim, 1, 2))
                                    ' Same confirm-before-change rule as OnCodeValidated, but
                                    ' against the looked-up stateName instead of the stored
                                    ' setting.
                                    If TaxTypeCombo.SelectedIndex = 1 And stateName <> StateTextbox.Text Then
                                        If MsgBox(Localization.StringTable.GetString8620, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                            TaxTypeCombo.SelectedIndex = 2
                                        End If
                                    ElseIf TaxTypeCombo.SelectedIndex = 2 And stateName = StateTextbox.Text Then
                                        If MsgBox(Localization.StringTable.GetString8621, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                            TaxTypeCombo.SelectedIndex = 1
                                        End If
                                    Else
                                        ' Index 0 is replaced without asking; indices 1 or 2 that
                                        ' already agree with the state are left alone.
                                        If TaxTypeCombo.SelectedIndex = 0 Then
                                            If stateName = StateTextbox.Text Then
                                                TaxTypeCombo.SelectedIndex = 1
                                            Else
                                                TaxTypeCombo.SelectedIndex = 2
                                            End If
                                        End If
                                    End If
                                Else
                                    TaxTypeCombo.SelectedIndex = 1
                                End If
                            Else
                                ' Non-admin uses the same rule and prompts as OnCodeValidated.
                                If TaxTypeCombo.SelectedIndex = 1 And Forms.DataHelpers.SettingsStore(Forms.DataHelpers.StateSettingKey) <> StateTextbox.Text Then
                                    If MsgBox(Localization.StringTable.GetString8606, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                        TaxTypeCombo.SelectedIndex = 2
                                    End If
                                ElseIf TaxTypeCombo.SelectedIndex = 2 And Forms.DataHelpers.SettingsStore(Forms.DataHelpers.StateSettingKey) = StateTextbox.Text Then
                                    If MsgBox(Localization.StringTable.GetString8607, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                        TaxTypeCombo.SelectedIndex = 1
                                    End If
                                ElseIf TaxTypeCombo.SelectedIndex = 0 Then
                                    If Forms.DataHelpers.SettingsStore(Forms.DataHelpers.StateSettingKey) = StateTextbox.Text Then
                                        TaxTypeCombo.SelectedIndex = 1
                                    Else
                                        TaxTypeCombo.SelectedIndex = 2
                                    End If
                                End If
                            End If
                        End If
                    End If
                    Try
                        ' A positive value fills both day boxes and sets the due date to
                        ' DatePicker1's date plus DaysTextbox.Value days, e.g. 30 gives a date 30
                        ' days later; 0 or a failed lookup changes nothing.
                        Dim creditDays As Integer = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8622 & RecordId)
                        If creditDays > 0 Then
                            DaysTextbox.Text = creditDays
                            GetTextBox23.Text = creditDays
                            DueDatePicker.Text = DatePicker1.AddDaysInDate(DaysTextbox.Value, DatePicker1.Text)
                        End If
                    Catch
                    End Try
                    Try
                        ' Repeats the category lookup for admin when supply type is 2, including
                        ' when the link setting is blank and the earlier link block was skipped.
                        If (CurrentMode = AdminRole And SupplyTypeCombo.SelectedIndex = 2) Then
                            Dim linkedAccountId As Integer = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.LocalizedText7561 & RecordId)
                            GetCategoryCombo3.Text = Forms.DataHelpers.GetFieldValue(_connectionHolder.Connection, Localization.StringTable.LocalizedText7562 & linkedAccountId)
                        End If
                    Catch ex As Exception
                    End Try
                    ' RefreshAmountFields is called only after the account help box is set, and
                    ' only for a positive account id.
                    Dim accountId As Integer = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8623 & RecordId)
                    If accountId > 0 Then
                        AccountHelpBox.SetHelpValue(accountId)
                        RefreshAmountFields()
                    End If
                    RemarksTextbox.Text = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8624 & RecordId)
                    ' Replaces the 0 set at the start; a failure here stops the rest of LoadRecord
                    ' through the outer Catch.
                    _amountValue = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8625 & RecordId)
                    Try
                        ' A limit of 0 means no check. The used amount is queried with
                        ' Db.connectionString rather than the open connection. Example: limit
                        ' 1000, used 800, Textbox2 300 gives 1100 above 1000, so the prompt
                        ' appears; No (the default) clears GetQuantityTextbox and focuses it.
                        Dim limitAmount As Double = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.StringAt7318 & RecordId, True)
                        If limitAmount <> 0 Then
                            Dim usedAmount As Double = Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.Db.connectionString, Localization.StringTable.StringAt7319 & RecordId, True)
                            If usedAmount + Textbox2.Value > limitAmount Then
                                If MsgBox(Localization.StringTable.GetString1059 & GetQuantityTextbox.Text & Localization.StringTable.StringAt7320 & limitAmount & Localization.StringTable.StringAt7321 & usedAmount & Localization.StringTable.GetString8626, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                                    GetQuantityTextbox.Text = Localization.StringTable.BlankText
                                    GetQuantityTextbox.Focus()
                                End If
                            End If
                        End If
                    Catch
                    End Try
                End If

                Dim saved As Boolean
                ' Runs for new and existing entries alike; the mode flag chooses HelpBox with one
                ' category or GetAmountTextbox with another, both with an empty base condition.
                If DataEntry.ImportModule.RecordValues(DataEntry.ImportModule.ModeIndex) = Localization.StringTable.GetString1018 Then
                    saved = SaveHelpEntries(RecordId, HelpBox, Localization.StringTable.CachedText6226, Localization.StringTable.BlankText)
                Else
                    saved = SaveHelpEntries(RecordId, GetAmountTextbox, Localization.StringTable.CategoryCode, Localization.StringTable.BlankText)
                End If

                Try
                    ' Built the same way as the filter for GetHelpBox3 but with the item
                    ' condition.
                    ItemHelpBox.DbCondition = Localization.StringTable.StringAt7219 & Forms2.MainForm.Conditions.ItemCondition & Localization.StringTable.StringAt7205 & RecordId
                Catch
                End Try
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless id is positive and both flags equal the same compared value. It then
    ''' runs fixed statements, runs one more per row of a query for id, and finally rebuilds
    ''' box.DbCondition. It returns True on every path it completes; exceptions from its statements
    ''' reach the caller.
    ''' </summary>
    Public Function SaveHelpEntries(id As Integer, ByRef box As MyHelpBox, Optional category As String = "GGOODS", Optional baseCondition As String = "") As Boolean
        If id > 0 Then
            If (DataEntry.ImportModule.RecordValues(DataEntry.ImportModule.PrimaryFlagIndex) = Localization.StringTable.GetString1018) And (DataEntry.ImportModule.RecordValues(DataEntry.ImportModule.SecondaryFlagIndex) = Localization.StringTable.GetString1018) Then
                ' The second statement runs only in the mode where the mode flag matches.
                Forms.DataHelpers.RunCommand(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8627, False, True, Localization.StringTable.BlankText)
                If DataEntry.ImportModule.RecordValues(DataEntry.ImportModule.ModeIndex) = Localization.StringTable.GetString1018 Then
                    Forms.DataHelpers.RunCommand(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8628, False, True, Localization.StringTable.BlankText)
                End If
                ' Command and reader are stored in the shared DataConnection fields, and each
                ' RunCommand below runs on the same connection while this reader is open.
                Forms.DataHelpers.DataConnection.Command = New OleDbCommand(Localization.StringTable.GetString8629 & id & Localization.StringTable.CachedText1495, Forms.DataHelpers.DataConnection.Connection)
                Forms.DataHelpers.DataConnection.Reader = Forms.DataHelpers.DataConnection.Command.ExecuteReader()
                Try
                Do While Forms.DataHelpers.DataConnection.Reader.Read
                    Forms.DataHelpers.RunCommand(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8630 & Forms.DataHelpers.DataConnection.Reader(Localization.StringTable.GetString8631), False, True, Localization.StringTable.BlankText)
                    If DataEntry.ImportModule.RecordValues(DataEntry.ImportModule.ModeIndex) = Localization.StringTable.GetString1018 Then
                        ' In that mode a second statement runs per row only when the row's other
                        ' column is above 0.
                        If Forms.DataHelpers.DataConnection.Reader(Localization.StringTable.GetString8632) > 0 Then
                            Forms.DataHelpers.RunCommand(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8633 & Forms.DataHelpers.DataConnection.Reader(Localization.StringTable.GetString8632), False, True, Localization.StringTable.BlankText)
                        End If
                    End If
                Loop
                Finally
                    ' Finally closes the reader even when a RunCommand throws; the exception still
                    ' propagates afterwards.
                    Forms.DataHelpers.CloseReader(Forms.DataHelpers.DataConnection.Command, Forms.DataHelpers.DataConnection.Reader, Nothing)
                End Try
                ' Resetting to baseCondition first keeps repeated calls from piling up clauses.
                ' Example: a blank base gives just the clause; base "X" gives "X", the separator,
                ' then the clause.
                box.DbCondition = baseCondition
                If Forms.DataHelpers.GetFieldValue(Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8634 & category & Localization.StringTable.GetString8635) > 0 Then
                    box.DbCondition += IIf(box.DbCondition = Localization.StringTable.BlankText, Localization.StringTable.BlankText, Localization.StringTable.GetString1052) & Localization.StringTable.GetString8636
                End If
            End If
        End If
        ' True whatever happened above, so callers cannot tell from the result whether any work
        ' was done.
        Return True
    End Function

    ''' <summary>
    ''' OptionalTextbox is shown only while OverrideCheckBox is unchecked; the reload reruns the
    ''' override-dependent state and address branches in LoadRecord.
    ''' </summary>
    Private Sub OnModeChanged(sender As Object, e As EventArgs)
        OptionalTextbox.Visible = IIf(OverrideCheckBox.Checked = True, False, True)
        LoadRecord()
    End Sub

End Class
End Namespace
