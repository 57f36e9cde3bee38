' Event handlers for a data entry form that open lookup and report forms, show and hide overlay
' panels, and reload or recalculate values when controls change. Each show handler for an overlay
' disables PanelOne and brings the overlay forward. Each matching hide handler re-enables PanelOne
' and puts focus back on a field. Item details are read through the shared
' DataHelpers.ConnectionHolder connection and set the precision, unit, stock and price controls
' before RecalculateAmounts runs. A side grid of row entries is edited in ContentPanel4 and copied
' into _pendingRows when its panel closes. LoadLabelValues shows or hides optional fields
' depending on whether ImportModule holds a value for each key.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm3
    Inherits Form

#Region "Variable"
#End Region

#Region "Event"


#Region "EventClick"
    ''' <summary>
    ''' Opens report slot Slot44 with this form and the flags True, False, False.
    ''' OpenSecondaryLookup differs only in the slot and in its first flag.
    ''' </summary>
    Private Sub OpenPrimaryLookup(ByVal da As Object, ByVal db As System.EventArgs)
        ReportHelpers.ShowReportForm(ReportHelpers.Slot44, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' Sets up the shared default ItemListForm instance as an embedded lookup. The list type is
    ''' Choice29 in edit or add mode and Choice38 in any other mode. Properties are set before Show
    ''' so the form has them when it opens.
    ''' </summary>
    Private Sub OpenRecordPopup(ByVal da As Object, ByVal db As System.EventArgs)
        My.Forms.ItemListForm.IsStandalone = False
        My.Forms.ItemListForm.IsLookup = True
        My.Forms.ItemListForm.ListType = IIf(CurrentMode = EditState Or CurrentMode = AddModeValue, BalanceTools.Choice29, BalanceTools.Choice38)
        My.Forms.ItemListForm.Show()
    End Sub

    Private Sub RefreshDisplay(ByVal da As Object, ByVal db As System.EventArgs)
        LoadRecords()
    End Sub

    ''' <summary>
    ''' Copies the trimmed TextboxFour text into the editor and turns each SeparatorText into
    ''' CachedText1528. HideEditPanel reverses this when the panel closes.
    ''' </summary>
    Private Sub ShowEditPanel(ByVal da As Object, ByVal db As System.EventArgs)
        PanelThree.Visible = True
        PanelThree.BringToFront()
        PanelOne.Enabled = False
        TextboxFive.Text = TextboxFour.Text.Trim.Replace(StringTable.SeparatorText, StringTable.CachedText1528)
        TextboxFive.Focus()
    End Sub

    Private Sub HideEditPanel(ByVal da As Object, ByVal db As System.EventArgs)
        PanelThree.Visible = False
        PanelOne.Enabled = True
        ' GetCachedString2820 is removed first, and only then is CachedText1528 turned back into
        ' SeparatorText. TextboxFour therefore receives the edited text in the separator form it
        ' used before ShowEditPanel.
        TextboxFour.Text = TextboxFive.Text.Replace(StringTable.GetCachedString2820, StringTable.EmptyText).Replace(StringTable.CachedText1528, StringTable.SeparatorText)
        TextboxFour.Focus()
    End Sub

    ''' <summary>
    ''' Runs only when the form has no parent and a code has been entered. A scalar query for
    ''' _selectedId is compared with the stored item code count setting. A mismatch selects status
    ''' index 2 and a match selects index 1.
    ''' </summary>
    Private Sub CheckTextChanged(ByVal da As Object, ByVal db As System.EventArgs)
        If HasParent = False And CodeTextbox.Text.Trim <> StringTable.EmptyText Then
            NoteLabel.Text = NoteText
            ' The query is built by appending _selectedId directly to GetString8614, so
            ' _selectedId must already be set to the wanted record.
            Dim jmlKdBrgTmp As String = DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder.Connection, StringTable.GetString8614 & _selectedId, True)
            If jmlKdBrgTmp <> DataHelpers.SettingsStore(DataHelpers.ItemCodeCountKey) Then StatusCombo.SelectedIndex = 2 Else StatusCombo.SelectedIndex = 1
        End If

    End Sub

    ''' <summary>
    ''' LineTextbox only gates the lookup. The query itself is keyed on _currentLineId, so that
    ''' field must match the text shown. If Read finds no row, none of the controls change.
    ''' </summary>
    Private Sub LoadRecordDetails(ByVal da As Object, ByVal db As System.EventArgs)
        If LineTextbox.Text.Trim <> StringTable.EmptyText Then
            ' The reader is opened outside the Try, and the Finally below closes it on every exit
            ' from the block.
            Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.GetString8842 & _currentLineId, DataHelpers.ConnectionHolder.Connection)
            Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
            Try
            dr.Read()
            If dr.HasRows Then
                ' Quantity and price precision come from the row before the stock and price values
                ' are written below.
                QuantityBox.DecimalsPlaces = dr(StringTable.GetString8843)
                PriceBox.DecimalsPlaces = dr(StringTable.GetString8848)
                UnitLabel.Text = dr(StringTable.StringAt7211).ToString

                ' Add mode reads stock at EntryDate; other modes read it at DocumentDate. The
                ' price is taken from the reader only when HasParent is False. It comes from the
                ' GetString9056 column in add or edit mode and from GetString9062 otherwise. Any
                ' error in this block is reported and RecalculateAmounts is skipped.
                Try
                    If CurrentMode = AddModeValue Then
                        StockLabel.Text = DataHelpers.LookupValue(dr(StringTable.ItemIdColumn), EntryDate.SetDateInSaveFormat)
                        If HasParent = False Then PriceBox.Text = dr(StringTable.GetString9056)
                    Else
                        StockLabel.Text = DataHelpers.LookupValue(dr(StringTable.ItemIdColumn), DocumentDate.SetDateInSaveFormat)
                        If HasParent = False Then
                            If CurrentMode = EditState Then PriceBox.Text = dr(StringTable.GetString9056) Else PriceBox.Text = dr(StringTable.GetString9062)
                        End If
                    End If

                Catch ex As Exception
                    MsgBox(Err.Description)
                    ' Return leaves the method without RecalculateAmounts. The outer Finally still
                    ' runs, so the reader is closed.
                    Return
                End Try

                ' Reached only when a row was read and the stock and price lookup succeeded.
                RecalculateAmounts()
            End If

            Finally
                DataHelpers.CloseReader(cmd, dr, Nothing)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Does nothing while _baseQuery is blank, and that includes leaving the range inputs enabled
    ''' or disabled as they were. Otherwise both range inputs follow RangeCheck and the records are
    ''' reloaded.
    ''' </summary>
    Private Sub ToggleOptionControls(ByVal da As Object, ByVal db As System.EventArgs)
        If _baseQuery.Trim <> StringTable.EmptyText Then
            RangeStartInput.Enabled = RangeCheck.Checked
            RangeEndInput.Enabled = RangeCheck.Checked
            LoadRecords()
        End If

    End Sub

    Private Sub RefreshSummaryOnChange(ByVal da As Object, ByVal db As System.EventArgs)
        LoadRecords()
    End Sub

    Private Sub RefreshGrid(ByVal da As Object, ByVal db As System.EventArgs)
        RecalculateAmounts()
    End Sub

    Private Sub UpdateVisibilityByMode(ByVal da As Object, ByVal db As System.EventArgs)
        ' In add mode the visibility of ButtonFive is left as it is. In any other mode the button
        ' shows only while OptionCheck1 is unchecked.
        If CurrentMode <> AddModeValue Then ButtonFive.Visible = IIf(OptionCheck1.Checked = False, True, False)
    End Sub

    ''' <summary>
    ''' Works like OpenRecordPopup and also passes _selectedId so the list opens on that record. It
    ''' needs a non-blank code, and without one it shows a message instead.
    ''' </summary>
    Private Sub OpenRecordWithSelection(ByVal da As Object, ByVal db As System.EventArgs)
        If CodeTextbox.Text.Trim <> StringTable.EmptyText Then
            My.Forms.ItemListForm.IsStandalone = False
            My.Forms.ItemListForm.IsLookup = True
            My.Forms.ItemListForm.SelectedId = _selectedId
            My.Forms.ItemListForm.ListType = IIf(CurrentMode = EditState Or CurrentMode = AddModeValue, BalanceTools.Choice29, BalanceTools.Choice38)
            My.Forms.ItemListForm.Show()
        Else
            MsgBox(StringTable.NoSelectionMessage, MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Filter overlay. HideFilterPanel undoes the same steps and also leaves focus on TextboxThree.
    ''' </summary>
    Private Sub ShowFilterPanel(ByVal da As Object, ByVal db As System.EventArgs)
        PanelOne.Enabled = False
        PanelTwo.Visible = True
        PanelTwo.BringToFront()
        TextboxThree.Focus()
    End Sub

    Private Sub HideFilterPanel(ByVal da As Object, ByVal db As System.EventArgs)
        PanelOne.Enabled = True
        PanelTwo.Visible = False
        TextboxThree.Focus()
    End Sub

    Private Sub OpenSecondaryLookup(ByVal da As Object, ByVal db As System.EventArgs)
        ReportHelpers.ShowReportForm(ReportHelpers.Slot58, Me, False, False, False)
    End Sub

    ''' <summary>
    ''' Closes the sub panel opened by ShowSubPanel and sends focus to ReturnFocusBox rather than to
    ''' TextboxEight.
    ''' </summary>
    Private Sub HideSubPanel(ByVal da As Object, ByVal db As System.EventArgs)
        PanelFour.Visible = False
        PanelOne.Enabled = True
        ReturnFocusBox.Focus()
    End Sub

    ''' <summary>
    ''' Notes overlay. Focus goes to InputBox13, which LoadLabelValues hides when the FieldKey1
    ''' value is empty.
    ''' </summary>
    Private Sub ShowNotesPanel(ByVal da As Object, ByVal db As System.EventArgs)
        PanelOne.Enabled = False
        ContentPanel1.Visible = True
        ContentPanel1.BringToFront()
        InputBox13.Focus()
    End Sub

    Private Sub HideNotesPanel(ByVal da As Object, ByVal db As System.EventArgs)
        PanelOne.Enabled = True
        ContentPanel1.Visible = False
        RemarksBox.Focus()
    End Sub

    Private Sub ShowSubPanel(ByVal da As Object, ByVal db As System.EventArgs)
        PanelFour.Visible = True
        PanelFour.BringToFront()
        PanelOne.Enabled = False
        TextboxEight.Focus()
    End Sub

#End Region


    ''' <summary>
    ''' Passes the sender and the pressed key code to DataHelpers.ProcessKey, which decides what the
    ''' key does.
    ''' </summary>
    Private Sub HandleKeyDown2(ByVal da As Object, ByVal db As System.Windows.Forms.KeyEventArgs)
        DataHelpers.ProcessKey(da, db.KeyCode)
    End Sub

    ''' <summary>
    ''' The local close is the enabled state for EditButton and starts as True. When there is no
    ''' current row the button is left unchanged.
    ''' </summary>
    Private Sub UpdateEditButtonState(ByVal da As Object, ByVal db As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim close As Boolean = True
        If IsNothing(LineGrid.CurrentRow) = False Then
            ' Only in add mode, a scalar count is queried through ConnectionHolder2 for the
            ' CachedString773 cell of the current row. For example, a result of "3" gives Val 3,
            ' which disables EditButton. An empty result gives Val 0, which enables it.
            If CurrentMode = AddModeValue Then close = IIf(Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21579 & LineGrid.CurrentRow.Cells(StringTable.CachedString773).Value, False)) > 0, False, True)
            EditButton.Enabled = close
        End If

    End Sub

    ''' <summary>
    ''' Opens the shared LineDetailForm as an embedded lookup with SourceType 7 and sets no
    ''' SelectedId. OpenItemForm below also passes _currentLineId, and only when a line has been
    ''' entered.
    ''' </summary>
    Private Sub OpenNewItemForm(ByVal da As Object, ByVal db As System.EventArgs)
        My.Forms.LineDetailForm.IsStandalone = False
        My.Forms.LineDetailForm.IsLookup = True
        My.Forms.LineDetailForm.SourceType = 7
        My.Forms.LineDetailForm.Show()
    End Sub

    Private Sub OpenItemForm(ByVal da As Object, ByVal db As System.EventArgs)
        If LineTextbox.Text.Trim <> StringTable.EmptyText Then
            My.Forms.LineDetailForm.IsStandalone = False
            My.Forms.LineDetailForm.IsLookup = True
            My.Forms.LineDetailForm.SourceType = 7
            My.Forms.LineDetailForm.SelectedId = _currentLineId
            My.Forms.LineDetailForm.Show()
        End If
    End Sub

#End Region

#Region "Sub"
    ''' <summary>
    ''' Fills the optional field captions from ImportModule.RecordValues. Each caption and its input
    ''' are shown only when that key's value is not empty. The empty Catch ends the method silently,
    ''' so the controls after a failing key keep their previous text and visibility.
    ''' </summary>
    Private Sub LoadLabelValues()
        Try
            FieldLabel18.Text = ImportModule.RecordValues(ImportModule.FieldKey1)
            FieldLabel17.Text = ImportModule.RecordValues(ImportModule.FieldKey2)
            FieldLabel16.Text = ImportModule.RecordValues(ImportModule.FieldKey3)
            FieldLabel15.Text = ImportModule.RecordValues(ImportModule.FieldKey4)

            FieldLabel8.Text = ImportModule.RecordValues(ImportModule.FieldKey5)
            FieldLabel7.Text = ImportModule.RecordValues(ImportModule.FieldKey6)
            FieldLabel6.Text = ImportModule.RecordValues(ImportModule.FieldKey7)
            FieldLabel5.Text = ImportModule.RecordValues(ImportModule.FieldKey8)

            FieldLabel14.Text = ImportModule.RecordValues(ImportModule.FieldKey9)
            FieldLabel13.Text = ImportModule.RecordValues(ImportModule.FieldKey10)
            FieldLabel12.Text = ImportModule.RecordValues(ImportModule.FieldKey11)
            FieldLabel11.Text = ImportModule.RecordValues(ImportModule.FieldKey12)

            FieldLabel10.Text = ImportModule.RecordValues(ImportModule.FieldKey13)
            FieldLabel9.Text = ImportModule.RecordValues(ImportModule.FieldKey14)

            ' Visibility uses the same key as the caption text, so a label with an empty caption
            ' is hidden.
            FieldLabel18.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey1) <> StringTable.EmptyText, True, False)
            FieldLabel17.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey2) <> StringTable.EmptyText, True, False)
            FieldLabel16.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey3) <> StringTable.EmptyText, True, False)
            FieldLabel15.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey4) <> StringTable.EmptyText, True, False)

            FieldLabel8.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey5) <> StringTable.EmptyText, True, False)
            FieldLabel7.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey6) <> StringTable.EmptyText, True, False)
            FieldLabel6.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey7) <> StringTable.EmptyText, True, False)
            FieldLabel5.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey8) <> StringTable.EmptyText, True, False)

            FieldLabel14.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey9) <> StringTable.EmptyText, True, False)
            FieldLabel13.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey10) <> StringTable.EmptyText, True, False)
            FieldLabel12.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey11) <> StringTable.EmptyText, True, False)
            FieldLabel11.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey12) <> StringTable.EmptyText, True, False)

            FieldLabel10.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey13) <> StringTable.EmptyText, True, False)
            FieldLabel9.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey14) <> StringTable.EmptyText, True, False)

            ' Inputs follow the same keys as their labels. FieldKey1 to FieldKey4 map to
            ' InputBox13 to InputBox10 and FieldKey5 to FieldKey8 map to InputBox5 to InputBox2.
            ' FieldKey9 to FieldKey12 map to InputBox9 to InputBox6, and FieldKey13 and FieldKey14
            ' map to DateInput2 and DateInput1.
            InputBox13.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey1) <> StringTable.EmptyText, True, False)
            InputBox12.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey2) <> StringTable.EmptyText, True, False)
            InputBox11.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey3) <> StringTable.EmptyText, True, False)
            InputBox10.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey4) <> StringTable.EmptyText, True, False)
            InputBox5.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey5) <> StringTable.EmptyText, True, False)
            InputBox4.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey6) <> StringTable.EmptyText, True, False)
            InputBox3.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey7) <> StringTable.EmptyText, True, False)
            InputBox2.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey8) <> StringTable.EmptyText, True, False)
            InputBox9.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey9) <> StringTable.EmptyText, True, False)
            InputBox8.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey10) <> StringTable.EmptyText, True, False)
            InputBox7.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey11) <> StringTable.EmptyText, True, False)
            InputBox6.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey12) <> StringTable.EmptyText, True, False)
            DateInput2.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey13) <> StringTable.EmptyText, True, False)
            DateInput1.Visible = IIf(ImportModule.RecordValues(ImportModule.FieldKey14) <> StringTable.EmptyText, True, False)

        Catch : End Try

    End Sub
#End Region

    ''' <summary>
    ''' Checking OptionCheck2 shows ContentPanel2, locks the code entry controls and resets
    ''' _selectedId to 0. Unchecking unlocks the controls but does not restore the earlier
    ''' _selectedId.
    ''' </summary>
    Private Sub ToggleDetailControls(ByVal da As Object, ByVal db As System.EventArgs)
        ContentPanel2.Visible = OptionCheck2.Checked
        CodeTextbox.Enabled = Not OptionCheck2.Checked
        CodeLookupButton.Enabled = Not OptionCheck2.Checked
        CodeSearchButton.Enabled = Not OptionCheck2.Checked
        If OptionCheck2.Checked = True Then _selectedId = 0
    End Sub


    ''' <summary>
    ''' When the grid is empty, focus goes to the InputBox16 entry field. Otherwise it goes to the
    ''' grid.
    ''' </summary>
    Private Sub ShowGridPanel(ByVal da As Object, ByVal db As System.EventArgs)
        PanelOne.Enabled = False
        ContentPanel3.Visible = True
        ContentPanel3.BringToFront()
        If EntryGrid.RowCount = 0 Then
            InputBox16.Focus()
        Else
            EntryGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Has two roles, chosen by the state of ContentPanel4. If the row editor is active, it hands
    ''' control back to the grid. Otherwise it closes the grid overlay and rebuilds _pendingRows
    ''' from the grid.
    ''' </summary>
    Private Sub ToggleRowEditing(ByVal da As Object, ByVal db As System.EventArgs)
        Try
            If ContentPanel4.Enabled = True Then
                MainPanelGrid.Enabled = True
                ContentPanel4.Enabled = False
                EntryGrid.Focus()
            Else
                ' A new list replaces any earlier snapshot. Each row adds one string made of its
                ' LazyString21449 value, then LazyString1978, then its LazyString21451 value, so a
                ' grid with two rows gives two entries.
                _pendingRows = New ArrayList
                For x = 0 To EntryGrid.RowCount - 1
                    _pendingRows.Add(EntryGrid.Item(StringTable.LazyString21449, x).Value & StringTable.LazyString1978 & EntryGrid.Item(StringTable.LazyString21451, x).Value)
                Next
                ContentPanel3.Visible = False
                PanelOne.Enabled = True
                QuantityBox.Focus()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the editor for a new row. _isAdding is set to True, the grid is locked, the date
    ''' defaults to DocumentDate and InputBox16 is cleared.
    ''' </summary>
    Private Sub BeginEditRow(ByVal da As Object, ByVal db As System.EventArgs)
        _isAdding = True
        MainPanelGrid.Enabled = False
        ContentPanel4.Enabled = True
        DateInput3.Text = DocumentDate.Text
        InputBox16.Text = StringTable.EmptyText
        DateInput3.Focus()
    End Sub

    ''' <summary>
    ''' Copies the date and value of the current row into the editor fields. Any conversion error is
    ''' shown in a message box.
    ''' </summary>
    Private Sub LoadSelectedRowValues(ByVal da As Object, ByVal db As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
            If IsNothing(EntryGrid.CurrentRow) = False Then
                DateInput3.Text = EntryGrid.CurrentRow.Cells(StringTable.LazyString21449).Value
                InputBox16.Text = EntryGrid.CurrentRow.Cells(StringTable.LazyString21451).Value
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Sets _isAdding to False and gives the same panel state as BeginEditRow. It keeps the field
    ''' values loaded by LoadSelectedRowValues instead of clearing them.
    ''' </summary>
    Private Sub CancelRowEdit(ByVal da As Object, ByVal db As System.EventArgs)
        _isAdding = False
        MainPanelGrid.Enabled = False
        ContentPanel4.Enabled = True
        DateInput3.Focus()
    End Sub

    ''' <summary>
    ''' RecalculateTotal runs first so the total matches the grid before the buttons are set.
    ''' </summary>
    Private Sub UpdateGridButtons()
        RecalculateTotal()
        If EntryGrid.RowCount = 0 Then
            ApplyButton.Enabled = False
            TertiaryButton.Enabled = False
            ' SecondaryButton is enabled before PerformClick because a disabled button does not
            ' raise Click from PerformClick.
            SecondaryButton.Enabled = True
            SecondaryButton.Focus()
            SecondaryButton.PerformClick()
        Else
            ApplyButton.Enabled = True
            TertiaryButton.Enabled = True
            EntryGrid.Focus()
        End If
    End Sub
End Class
End Namespace
