' Manages the add, edit and delete actions for a grid of records on an entry form. HandleLoad
' resets the entry panel to blank defaults for a new record. OnEditClick remembers the grid cell,
' marks a selection and calls LoadRecordDetails, which reads one record by id through the shared
' DataHelpers.DataConnection reader, plus a second query through DataHelpers.Db, and fills the
' controls and ItemsGrid. OnDeleteClick asks twice, then hands the id to
' BalanceTools.ProcessYearDatabases and removes the grid row only when that call returns True. The
' handlers share _currentRowIndex, _currentColumnIndex and _hasSelection, and disable BrowsePanel
' while the entry panel is open.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares the entry panel for a new record. When the limit check is on and _lastRowCount is
    ''' strictly above MaxRowCount, it shows a message, returns focus to the grid and never opens
    ''' the panel. For example, with a maximum of 50, a count of 51 is blocked and a count of 50
    ''' goes through.
    ''' </summary>
    Private Sub HandleLoad(ByVal ca As System.Object, ByVal cb As System.EventArgs)
        If DataHelpers.LimitCheckEnabled AndAlso _lastRowCount > DataHelpers.MaxRowCount Then
            MsgBox(StringTable.LimitExceededMessage(), vbInformation)
            RecordsGrid.Focus()
            Exit Sub
        End If
        Try
            ' Clears the three codes so values kept from a previously loaded record do not stay
            ' behind; LoadRecordDetails refills them on edit.
            _gstCode = StringTable.EmptyText()
            _hsnCode = StringTable.EmptyText()
            _lastPath = StringTable.EmptyText()
            EntryModeLabel.ForeColor = Color.DarkGreen
            EntryPanel.BringToFront()
            EntryPanel.Visible = True
            DataHelpers.ShowPanel(Me, EntryPanel)
            DataHelpers.ShowPanel(Me, HeaderPanel)
            ItemsGrid.Rows.Clear()
            ReferenceCombo.Text = StringTable.EmptyText()
            DescriptionTextBox.Text = 2
            RealRadio.Checked = True

            ' Chooses the default permission radio: 1 is Add, 2 is Edit, 4 is Delete, and any
            ' other value, such as 3, is View. LoadRecordDetails applies the same mapping to the
            ' stored permission field, so both paths agree.
            Select Case DataHelpers.TargetObject(DataHelpers.PermissionKey)
                Case 1
                    AddRadio.Checked = True
                Case 2
                    EditRadio.Checked = True
                Case 4
                    DeleteRadio.Checked = True
                Case Else
                    ViewRadio.Checked = True
            End Select
            ToCheck.Checked = False


            ' Sets default indexes: the first Day item and the second Year and Sort items.
            ' LoadRecordDetails stores these as one-based values and subtracts one, so a stored 2
            ' matches index 1 here.
            DayCombo.SelectedIndex = 0
            YearCombo.SelectedIndex = 1
            SortCombo.SelectedIndex = 1
            ArchiveCheck.Enabled = True
            CountryCombo.Text = StringTable.GetText3441()
            ' Points one past the last row, where a new record would sit; with 5 rows the index is
            ' 5. _hasSelection is False here and True in OnEditClick, which marks add mode versus
            ' edit mode.
            _currentRowIndex = RecordsGrid.RowCount
            _currentColumnIndex = NameColumn.Index
            BrowsePanel.Enabled = False
            _hasSelection = False
            CodeTextBox.Focus()

        Catch ex As Exception
            ' Any failure while resetting controls is reported from the Err object, and the panel
            ' may be left partly reset.
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the entry panel for the selected record, with a maroon mode label instead of the green
    ''' one used for a new record. The cell indexes are updated only when the grid has a current
    ''' cell; otherwise the earlier values stay.
    ''' </summary>
    Private Sub OnEditClick(ByVal ca As System.Object, ByVal cb As System.EventArgs)
        Try
            EntryModeLabel.ForeColor = Color.Maroon
            EntryPanel.BringToFront()
            EntryPanel.Visible = True
            If Not IsNothing(RecordsGrid.CurrentCell) Then
                _currentRowIndex = RecordsGrid.CurrentCell.RowIndex
                _currentColumnIndex = RecordsGrid.CurrentCell.ColumnIndex
            End If
            BrowsePanel.Enabled = False
            _hasSelection = True
            ' Must run after the panel is shown and the selection is flagged, because it
            ' overwrites the controls with the stored record.
            LoadRecordDetails()
            CodeTextBox.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Both confirmations default to No through vbDefaultButton2, so pressing Enter twice does not
    ''' delete anything.
    ''' </summary>
    Private Sub OnDeleteClick(ByVal ca As System.Object, ByVal cb As System.EventArgs)
        Try
            RecordsGrid.Focus()
            If MsgBox(StringTable.DeleteConfirmMessage(), vbYesNo + vbCritical + vbDefaultButton2, StringTable.CachedText1255()) = vbYes Then
                If MsgBox(StringTable.CachedText1256(), vbYesNo + vbCritical + vbDefaultButton2, StringTable.CachedText1255()) = vbYes Then
                    ' A missing current row throws here. The Catch reports the error, and focus
                    ' still returns to the grid below.
                    CurrentId = RecordsGrid.CurrentRow.Cells(SerialNoColumn.Name).Value
                    ' ProcessYearDatabases decides whether the delete may proceed. Only on True is
                    ' the row removed from the grid and the button states refreshed; on False, the
                    ' grid is left unchanged and a message built from the row's name and four
                    ' blocked-delete lines is shown.
                    If BalanceTools.ProcessYearDatabases(CurrentId, CInt(BalanceTools.Choice19)) Then
                        _currentRowIndex = RecordsGrid.CurrentRow.Index
                        RecordsGrid.Rows.RemoveAt(_currentRowIndex)
                        UpdateButtonStates()
                    Else
                        MsgBox(RecordsGrid.CurrentRow.Cells(NameColumn.Name).Value & StringTable.CachedText1528() & StringTable.CachedText1528() & StringTable.DeleteBlockedLine1() & StringTable.CachedText1528() & StringTable.DeleteBlockedLine2() & StringTable.CachedText1528() & StringTable.CachedText1528() & StringTable.DeleteBlockedLine3() & StringTable.CachedText1528() & StringTable.DeleteBlockedLine4(), vbCritical)
                        RecordsGrid.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
        ' Sits outside the Try, so focus returns to the grid on every outcome: cancelled, refused,
        ' deleted or failed.
        RecordsGrid.Focus()
    End Sub

    ''' <summary>
    ''' Loads one record into the form. In standalone mode, CurrentId must already be set by the
    ''' caller; otherwise it comes from the current row's id column. The query appends CurrentId to
    ''' a fixed prefix and reads once. If no row comes back, the controls keep their previous values
    ''' and only the command and reader are released.
    ''' </summary>
    Private Sub LoadRecordDetails()
        Try
            If Not IsStandalone Then CurrentId = RecordsGrid.CurrentRow.Cells(StringTable.IdColumnName()).Value
            DataHelpers.DataConnection.Command = New OleDb.OleDbCommand(StringTable.GetString8842() & CurrentId, DataHelpers.DataConnection.Connection)
            DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
            DataHelpers.DataConnection.Reader.Read()
            If DataHelpers.DataConnection.Reader.HasRows Then
                Try
                    ' These three reads have their own empty Catch, so a missing column leaves the
                    ' codes as HandleLoad cleared them and loading continues.
                    _gstCode = DataHelpers.DataConnection.Reader.Item(StringTable.CodeField()).ToString.Trim
                    _hsnCode = DataHelpers.DataConnection.Reader.Item(StringTable.StringAt7211()).ToString.Trim.Trim
                    _lastPath = DataHelpers.DataConnection.Reader.Item(StringTable.GetString4094()).ToString
                Catch
                End Try
                ' These reads have no guard of their own. Any exception from here to the optional
                ' sections ends the whole load in the outer Catch, which reports it and closes the
                ' reader.
                CurrentId = DataHelpers.DataConnection.Reader.Item(StringTable.IdField())
                CodeTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.CodeField())
                TitleTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.TitleField())
                StartDateTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.CachedString767())
                Select Case DataHelpers.DataConnection.Reader.Item(StringTable.PermissionField())
                    Case 1
                        AddRadio.Checked = True
                    Case 2
                        EditRadio.Checked = True
                    Case 4
                        DeleteRadio.Checked = True
                    Case Else
                        ViewRadio.Checked = True
                End Select
                ReferenceCombo.Text = DataHelpers.DataConnection.Reader.Item(StringTable.StringAt7211())
                LocationTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.LocationField())
                ' Converts the stored one-based values, so a stored 3 selects index 2. An empty
                ' value gives Val 0, which becomes -1 and clears the selection.
                DayCombo.SelectedIndex = Val(DataHelpers.DataConnection.Reader.Item(StringTable.CachedText1315())) - 1
                YearCombo.SelectedIndex = Val(DataHelpers.DataConnection.Reader.Item(StringTable.GetStringSlot2456())) - 1
                ' Both radios read the same field, so exactly one is checked: 0 gives Real and any
                ' other number gives Planned.
                RealRadio.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.GetString9046()) = 0, True, False)
                PlannedRadio.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.GetString9046()) <> 0, True, False)
                FilterComboBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString4094()).ToString.Trim
                ' Text flags are compared with a single stored string; any other text, including
                ' empty, leaves the box unchecked.
                FromCheck.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.GetString8850()).ToString = StringTable.GetString1018(), True, False)
                ToCheck.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.ToFlagField()).ToString = StringTable.GetString1018(), True, False)
                MonthTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetStringSlot2474()).ToString
                ' The checkbox and textbox share one numeric field. For example, 3 checks the box
                ' and shows "3", while 0 unchecks it and shows "0". PrimaryCheckBox and
                ' QuantityTextBox follow the same pattern.
                YearLimitCheck.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.GetString8843()) > 0, True, False)
                PrimaryTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString8843()).ToString
                PrimaryCheckBox.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.LazyString2301()) > 0, True, False)
                QuantityTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.LazyString2301()).ToString
                InputTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString9062()).ToString
                NoteInputTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString9056()).ToString
                ' Optional columns each get an empty Catch, so a missing column leaves only that
                ' control unchanged and the remaining fields still load.
                Try
                    VerifyCheckBox.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.GetString9064()) <> 0, True, False)
                Catch

                End Try
                Try
                    NoteTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString9051())
                    CommentTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.StringAt6581())
                Catch

                End Try

                ' The logo is hidden first and shown only after a non-empty path names an existing
                ' file that loads. A failed load leaves it hidden.
                LogoPictureBox.Visible = False
                Try
                    RemarksTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.ImagePathField()).ToString.Trim
                    If RemarksTextbox.Text.Trim <> StringTable.EmptyText() Then
                        If My.Computer.FileSystem.FileExists(RemarksTextbox.Text.Trim) Then
                            LogoPictureBox.Load(RemarksTextbox.Text.Trim)
                            LogoPictureBox.Visible = True
                        End If
                    End If
                Catch

                End Try


                Try
                    ' Runs a second lookup on DataHelpers.Db, keyed by CurrentId. When no row is
                    ' found, the three textboxes show 0, ModeRadioOne is selected and the
                    ' attachment path is emptied.
                    DataHelpers.Db.Command = New OleDb.OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice87 & StringTable.TextEntry17530() & BalanceTools.Choice09 & StringTable.DetailsQueryJoin() & CurrentId, DataHelpers.Db.connectionString)
                    DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
                    DataHelpers.Db.Reader.Read()
                    If DataHelpers.Db.Reader.HasRows Then
                        RangeTextbox.Text = DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2452())
                        LimitTextbox.Text = DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2462())
                        SearchInputTextbox.Text = DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2463())
                        ' ModeRadioOne is chosen for every value except 2.
                        ModeRadioOne.Checked = IIf(DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2456()) <> 2, True, False)
                        ModeRadioTwo.Checked = IIf(DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2456()) = 2, True, False)
                        _attachmentPath = DataHelpers.Db.Reader.Item(StringTable.AttachmentPathField())
                    Else
                        RangeTextbox.Text = 0
                        LimitTextbox.Text = 0
                        SearchInputTextbox.Text = 0
                        ModeRadioOne.Checked = True
                        ModeRadioTwo.Checked = False
                        _attachmentPath = StringTable.EmptyText()
                    End If
                    DataHelpers.CloseAll(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                Catch
                    ' Releases the second reader and command on failure. Fields already assigned
                    ' before the error keep their new values.
                    If DataHelpers.Db.Reader IsNot Nothing AndAlso Not DataHelpers.Db.Reader.IsClosed Then DataHelpers.Db.Reader.Close()
                    If DataHelpers.Db.Command IsNot Nothing Then DataHelpers.Db.Command.Dispose()
                End Try
                HelpBox.Text = StringTable.EmptyText()
                ' HelpBox is cleared first and set only for a positive value, so 0 leaves it
                ' blank.
                If DataHelpers.DataConnection.Reader.Item(StringTable.CachedText6226()) > 0 Then
                    HelpBox.SetHelpValue(DataHelpers.DataConnection.Reader.Item(StringTable.CachedText6226()))
                End If
                ' Maps 0 to B, 1 to A and 2 to C; any other value unchecks all three.
                OptionBRadio.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.OptionField()) = 0, True, False)
                OptionARadio.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.OptionField()) = 1, True, False)
                OptionCRadio.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.OptionField()) = 2, True, False)
                Try
                    CountryCombo.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString4096()).ToString.Trim
                Catch

                End Try

                Try
                    AmountTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString8849()).ToString
                Catch

                End Try
                Try
                    EnableCheck.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.GetString8848()) > 0, True, False)
                    DescriptionTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString8848()).ToString
                Catch

                End Try
                Try
                    SortCombo.SelectedIndex = Val(DataHelpers.DataConnection.Reader.Item(StringTable.GetString9063())) - 1
                Catch

                End Try
                Try
                    ShowHiddenCheck.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.ShowHiddenField()) = 1, True, False)
                Catch

                End Try
                Try
                    ArchiveCheck.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.GetString9065()).ToString = StringTable.GetString1018(), True, False)
                    ' A checked archive flag is locked when the scalar query returns a positive
                    ' count. For example, 4 disables the box, while 0 or an empty result (Val
                    ' gives 0) enables it. An unchecked flag keeps the Enabled state HandleLoad
                    ' set. Because this shares a Try with the language and search fields, a
                    ' failure here skips those two fields.
                    If ArchiveCheck.Checked Then
                        ArchiveCheck.Enabled = IIf(Val(DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.ScalarQueryPrefix() & CurrentId & StringTable.ScalarQuerySuffix(), True)) > 0, False, True)
                    End If
                    LanguageCombo.Text = DataHelpers.DataConnection.Reader.Item(StringTable.LanguageField()).ToString
                    SearchTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString9066()).ToString
                Catch

                End Try
                Try
                    NotifyCheck.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.StringAt7281()).ToString = StringTable.GetString1018(), True, False)
                Catch

                End Try
                Try
                    EmailTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.EmailField()).ToString
                Catch
                End Try

                Try
                    PhoneTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.PhoneField()).ToString
                    AddressTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.AddressField()).ToString
                Catch
                End Try
                Try
                    ZipTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString9061()).ToString
                Catch

                End Try
                Try
                    CityTextBox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString9048()).ToString
                Catch

                End Try
                Try
                    ActiveCheck.Checked = IIf(DataHelpers.DataConnection.Reader.Item(StringTable.ActiveField()) = StringTable.GetString1018(), True, False)
                Catch

                End Try
                Try

                    ContactEmailTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString9054()).ToString
                    ContactPhoneTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString9053()).ToString
                    ' Uses the stored value directly as the index, with no minus-one offset,
                    ' unlike the Day, Year and Sort combos.
                    CountryComboBox.SelectedIndex = DataHelpers.DataConnection.Reader.Item(StringTable.GetString9052())
                    PostalCodeTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.PostalCodeField()).ToString
                    ContactCityTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.CityField()).ToString
                    ContactAddressTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.ContactAddressField()).ToString
                    ContactNameTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.GetString9055()).ToString
                Catch

                End Try
                Try
                    TimeTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.TimeField()).ToString
                    DateTextbox.Text = DataHelpers.DataConnection.Reader.Item(StringTable.DateField()).ToString
                Catch

                End Try


                ' Declared outside the Try so the Catch can close whatever was opened.
                Dim SQ As OleDb.OleDbCommand = Nothing
                Dim dR As OleDb.OleDbDataReader = Nothing
                Try
                    ItemsGrid.Rows.Clear()
                    SQ = New OleDb.OleDbCommand(StringTable.ItemsQueryPrefix() & CurrentId & StringTable.ItemsQuerySuffix(), DataHelpers.DataConnection.Connection)
                    dR = SQ.ExecuteReader
                    While dR.Read
                        ' Each read adds one row, and the values go to index Rows.Count - 2, which
                        ' is the added row only while the grid keeps one extra row after it. Each
                        ' row has its own Catch, so a bad row stays blank and the loop continues.
                        ItemsGrid.Rows.Add(1)
                        Try
                            ItemsGrid.Item(RateDateColumn.Name, ItemsGrid.Rows.Count - 2).Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(dR.Item(StringTable.RateDateField()))
                            ItemsGrid.Item(RateComboColumn.Name, ItemsGrid.Rows.Count - 2).Value = dR.Item(StringTable.StringEntry11052()).ToString
                        Catch

                        End Try
                    End While
                    DataHelpers.CloseAll(SQ, dR, Nothing)
                Catch
                    If dR IsNot Nothing AndAlso Not dR.IsClosed Then dR.Close()
                    If SQ IsNot Nothing Then SQ.Dispose()
                End Try

            End If
            ' Releases the main command and reader whether or not a row was found.
            DataHelpers.DataConnection.Command.Dispose()
            DataHelpers.DataConnection.Reader.Close()
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, Err.Source)
            ' On failure, closes the shared reader and disposes the shared command only if they
            ' are still open, so the next load can reuse DataHelpers.DataConnection.
            If DataHelpers.DataConnection.Reader IsNot Nothing AndAlso Not DataHelpers.DataConnection.Reader.IsClosed Then DataHelpers.DataConnection.Reader.Close()
            If DataHelpers.DataConnection.Command IsNot Nothing Then DataHelpers.DataConnection.Command.Dispose()
        End Try
    End Sub

    Private Sub HandleGridKeyDown(ByVal ca As System.Object, ByVal cb As System.Windows.Forms.KeyEventArgs)
        ' Passes the sender and key code to the shared lookup key handler.
        DataHelpers.HandleLookupKey(ca, cb.KeyCode)
    End Sub

    ''' <summary>
    ''' Return opens the edit path only when the grid has rows and EditButton is enabled. The key is
    ''' marked handled before OnEditClick runs, and the key arguments are passed on as the event
    ''' arguments.
    ''' </summary>
    Private Sub OnReturnKeyPressed(ByVal ca As System.Object, ByVal cb As System.Windows.Forms.KeyEventArgs)
        If RecordsGrid.Rows.Count > 0 Then
            If cb.KeyCode = Keys.Return Then
                If EditButton.Enabled Then
                    cb.Handled = True
                    OnEditClick(ca, cb)
                End If
            End If
        End If
    End Sub

    Private Sub OnExitClick(ByVal ca As System.Object, ByVal cb As System.EventArgs)
        ' Closing the form is the only action; nothing is saved here.
        Me.Close()
    End Sub


End Class
End Namespace
