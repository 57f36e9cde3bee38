' Event handlers for a data-entry form that show and hide overlay panels, open shared detail,
' report and settings forms after setting their public properties, and copy values from
' help-lookup boxes and database scalars into fields. Help boxes expose a HelpValues array, and
' the handlers read its last element as a record id and its second-to-last as a further id,
' checking first that the box text is not blank. Show and hide handlers come in pairs: showing
' disables the underlying panel and hiding re-enables it and moves focus back. Several handlers do
' nothing but call LoadRecords.
Imports System.Data.OleDb
Imports mySWTOOL
Imports myGTOOL
Imports App.Forms
Imports App.Forms2
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brings the tool panel to the front and disables EntryPanel so only the overlay takes input;
    ''' HideEditPanel undoes both, so the two must stay paired.
    ''' </summary>
    Private Sub ShowEditPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetToolPanel.Visible = True : GetToolPanel.BringToFront() : EntryPanel.Enabled = False
        ' The trimmed filter text is copied with MarkerText swapped for CachedText1528;
        ' HideEditPanel swaps it back when the panel closes.
        DirectCast(GetNoteBox, TextBox).Text = DirectCast(GetFilterBox, TextBox).Text.Trim.Replace(StringTable.MarkerText, StringTable.CachedText1528)
        DirectCast(GetNoteBox, Control).Focus()
    End Sub

    Private Sub HideEditPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetToolPanel.Visible = False : EntryPanel.Enabled = True
        ' Occurrences of GetCachedString2820 are removed first, then CachedText1528 is turned back
        ' into MarkerText, reversing the substitution made in ShowEditPanel.
        DirectCast(GetFilterBox, TextBox).Text = DirectCast(GetNoteBox, TextBox).Text.Replace(StringTable.GetCachedString2820, StringTable.BlankText).Replace(StringTable.CachedText1528, StringTable.MarkerText)
        DirectCast(PrimaryInput, Control).Focus()
    End Sub

    Private Sub OpenHelpDetails(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' HelpValues is indexed only when the box shows a selection; a blank box shows a message
        ' instead of opening the details form.
        If DirectCast(GetHelpBox, TextBox).Text.Trim <> StringTable.BlankText Then
            MainForm.DetailsForm.PtoClose = False
            MainForm.DetailsForm.PtoEditID = True
            ' The last element becomes EditID and the one before it IDNum; with five values these
            ' are indexes 4 and 3. CInt throws if either is not numeric.
            MainForm.DetailsForm.EditID = CInt(GetHelpBox.HelpValues(GetHelpBox.HelpValues.Length - 1))
            MainForm.DetailsForm.IDNum = CInt(GetHelpBox.HelpValues(GetHelpBox.HelpValues.Length - 2))
            MainForm.DetailsForm.Show()
        Else
            MsgBox(StringTable.HelpSelectionMessage, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Opens the same details form as OpenHelpDetails but sets only IDNum, from
    ''' BalanceTools.Choice35, and leaves EditID unchanged.
    ''' </summary>
    Private Sub OpenDefaultDetails(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainForm.DetailsForm.PtoClose = False
        MainForm.DetailsForm.PtoEditID = True
        MainForm.DetailsForm.IDNum = CInt(BalanceTools.Choice35)
        MainForm.DetailsForm.Show()
    End Sub

    ''' <summary>
    ''' Same sequence as OpenHelpDetails, but reads FirstHelpBox and shows a different message when
    ''' it is blank.
    ''' </summary>
    Private Sub OpenSecondaryHelp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DirectCast(FirstHelpBox, TextBox).Text.Trim <> StringTable.BlankText Then
            MainForm.DetailsForm.PtoClose = False
            MainForm.DetailsForm.PtoEditID = True
            MainForm.DetailsForm.EditID = CInt(FirstHelpBox.HelpValues(FirstHelpBox.HelpValues.Length - 1))
            MainForm.DetailsForm.IDNum = CInt(FirstHelpBox.HelpValues(FirstHelpBox.HelpValues.Length - 2))
            MainForm.DetailsForm.Show()
        Else
            MsgBox(StringTable.StringAt20509, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' NavigateToEditor makes the same ShowReportForm call; the IsDirty value set before it is the
    ''' only difference between the two handlers.
    ''' </summary>
    Private Sub NavigateBack(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsDirty = False
        ReportHelpers.ShowReportForm(CInt(ReportHelpers.Slot39), Me, True, False, False)
    End Sub

    Private Sub OpenDetailsByMode(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainForm.DetailsForm.PtoClose = False
        MainForm.DetailsForm.PtoEditID = True
        ' IIf evaluates both choices and returns Choice29 when AutoStart is set, otherwise
        ' Choice38.
        MainForm.DetailsForm.IDNum = CInt(IIf(AutoStart, BalanceTools.Choice29, BalanceTools.Choice38))
        MainForm.DetailsForm.Show()
    End Sub

    ''' <summary>
    ''' RefreshView, the event-handler RecalculateTotals and RefreshSummary each just reload through
    ''' LoadRecords.
    ''' </summary>
    Private Sub RefreshView(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LoadRecords()
    End Sub

    Private Sub LoadSelectionDetails(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Skipped while a record is being edited or when no help selection exists; And evaluates
        ' both sides, but neither side has side effects.
        If Not IsEditingRecord And DirectCast(GetHelpBox, TextBox).Text.Trim <> StringTable.BlankText Then
            ' Uses the fixed index 2, so the selection must have at least three values.
            GetAmountLabel.Text = GetHelpBox.HelpValues(2)
            If Not AutoStart Then
                ' Without AutoStart the type comes from the stored default setting; with it, a
                ' database lookup keyed by the selection's last value supplies the type.
                Me.GetTypeCombo.Text = CStr(DataHelpers.SettingsStore(DataHelpers.DefaultTypeKey))
            Else
                Me.GetTypeCombo.Text = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8614 + GetHelpBox.HelpValues(GetHelpBox.HelpValues.Length - 1), True))
            End If

            ' The reference text is always queried with the selection's last value, whichever
            ' branch set the type.
            DirectCast(GetReferenceBox, TextBox).Text = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8624 + GetHelpBox.HelpValues(GetHelpBox.HelpValues.Length - 1), False))
        End If
    End Sub

    Private Sub LoadRecordFromDatabase(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DirectCast(ItemHelpBox, TextBox).Text.Trim <> StringTable.BlankText Then
            ' The query is built by appending the selected item's last help value to GetString8842
            ' and runs on the shared connection.
            Dim kbh As New OleDb.OleDbCommand(StringTable.GetString8842 + ItemHelpBox.HelpValues(ItemHelpBox.HelpValues.Length - 1), DataHelpers.ConnectionHolder.connectionString)

            Dim kbj As OleDbDataReader = kbh.ExecuteReader
            Try
            ' Read moves to the first row; HasRows is then checked, and only that first row is
            ' used.
            kbj.Read()
            If kbj.HasRows Then
                ' The hint joins StringAt20510 with a scalar from the second connection, looked up
                ' by the row's LookupColumnName value.
                HintLabel.Text = CStr(StringTable.StringAt20510 & DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7699 & kbj.Item(StringTable.LookupColumnName), True))

                ' Quantity and price precision are read from the row and narrowed with CShort, so
                ' values outside the Short range throw.
                Me.QuantityNumberBox.DecimalsPlaces = CShort(kbj.Item(StringTable.GetString8843))
                PriceNumberBox.DecimalsPlaces = CShort(kbj.Item(StringTable.GetString8848))

                Me.UnitLabel.Text = kbj.Item(StringTable.StringAt7211).ToString
                ' Calls the parameterless RecalculateTotals after the decimal places and unit have
                ' been updated from the row.
                RecalculateTotals()
                ' Any failure while narrowing ThirdHelpBox is swallowed, so the fields above stay
                ' loaded.
                Try
                    ' When the help-filter setting equals GetString1018, ThirdHelpBox is limited
                    ' to the current item; when locked and ThirdHelpBox already holds values, its
                    ' own last value is added to the condition.
                    If ImportModule.RecordValues(CInt(ImportModule.UseHelpFilterIndex)) = StringTable.GetString1018 Then
                        ThirdHelpBox.DbCondition = StringTable.StringAt20359 + ItemHelpBox.HelpValues(ItemHelpBox.HelpValues.Length - 1)
                        If _isLocked And Not IsNothing(ThirdHelpBox.HelpValues) Then
                            ThirdHelpBox.DbCondition = StringTable.StringAt20360 + ThirdHelpBox.HelpValues(ThirdHelpBox.HelpValues.Length - 1) + StringTable.StringAt20361 + ItemHelpBox.HelpValues(ItemHelpBox.HelpValues.Length - 1)
                        End If
                    End If
                Catch

                End Try

            End If
            Finally
            ' Runs whether or not the row handling throws, so the reader and command are released
            ' through CloseReader.
            DataHelpers.CloseReader(kbh, kbj, Nothing)
            End Try
        End If
    End Sub

    Private Sub UpdateControlStates(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Does nothing while _commandText is blank; otherwise enables the optional box from its
        ' checkbox, clears it on request, and reloads.
        If _commandText.Trim <> StringTable.BlankText Then
            DirectCast(OptionalTextBox, Control).Enabled = EnableOptionCheckBox.Checked
            If ClearOptionCheckBox.Checked = True Then
                DirectCast(OptionalTextBox, TextBox).Text = StringTable.BlankText
            End If
            LoadRecords()
        End If
    End Sub

    ''' <summary>
    ''' Event-handler overload; unlike the parameterless one called above, it only reloads records.
    ''' </summary>
    Private Sub RecalculateTotals(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LoadRecords()
    End Sub

    Private Sub OpenReportPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        MainForm.ReportForm.PtoClose = False
        MainForm.ReportForm.Ptoedpr = True
        ' Sets Pte to 4 without Ptoedpa, whereas OpenReportForSelected sets Ptoedpa from the
        ' selected item instead.
        MainForm.ReportForm.Pte = 4
        MainForm.ReportForm.Show()
    End Sub

    Private Sub OpenReportForSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        If DirectCast(ItemHelpBox, TextBox).Text.Trim <> StringTable.BlankText Then
            MainForm.ReportForm.PtoClose = False
            MainForm.ReportForm.Ptoedpr = True
            ' The selected item's last help value becomes Ptoedpa; CInt throws if it is not
            ' numeric.
            MainForm.ReportForm.Ptoedpa = CInt(ItemHelpBox.HelpValues(ItemHelpBox.HelpValues.Length - 1))
            MainForm.ReportForm.Show()
        Else
            MsgBox(StringTable.GetString8838, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub IncrementSequenceNumber(ByVal sender As Object, ByVal e As System.EventArgs)
        If DirectCast(FirstHelpBox, TextBox).Text.Trim <> StringTable.BlankText Then
            ' DocumentNumber takes the selection's last value; a blank box resets it to 0 in the
            ' Else branch.
            DocumentNumber = CInt(FirstHelpBox.HelpValues(FirstHelpBox.HelpValues.Length - 1))
            If Not IsEditingRecord Then
                ' Only for new records, the next number is the scalar result plus one; a blank
                ' result makes Val return 0, which gives "1".
                DirectCast(GetRemarksBox, TextBox).Text = CStr(Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20511 + CStr(DocumentNumber) + StringTable.StringAt20512, True)) + 1)
                ' Padding is applied only when the configured width is positive; with width 5 and
                ' result 42, the text is padded with '0' characters to five positions.
                If ImportModule.RecordValues(CInt(ImportModule.SequencePaddingIndex)) > 0 Then DirectCast(GetRemarksBox, TextBox).Text = DataHelpers.PadWithChar(DirectCast(GetRemarksBox, TextBox).Text, CInt(ImportModule.RecordValues(CInt(ImportModule.SequencePaddingIndex))), "0"c)
            End If
        Else
            DocumentNumber = 0
        End If
    End Sub

    Private Sub ShowNotesPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Disables DetailPanel while the footer overlay is shown; HideNotesPanel re-enables it and
        ' returns focus to PrimaryInput.
        Me.DetailPanel.Enabled = False : FooterPanel.Visible = True : FooterPanel.BringToFront() : DirectCast(ShippingInput, Control).Focus()
    End Sub

    Private Sub HideNotesPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DetailPanel.Enabled = True : FooterPanel.Visible = False : DirectCast(PrimaryInput, Control).Focus()
    End Sub

    Private Sub RefreshSummary(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LoadRecords()
    End Sub

    Private Sub NavigateToEditor(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same navigation as NavigateBack but with IsDirty set to True first.
        IsDirty = True
        ReportHelpers.ShowReportForm(CInt(ReportHelpers.Slot39), Me, True, False, False)
    End Sub

    Private Sub OpenSettingsForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' OpenAlternateSettings differs only in using SecondaryMode instead of PrimaryMode for
        ' StartMode.
        DataHelpers.SettingsRequested = True
        MainForm.SettingsForm.Ptoedcm = True
        MainForm.SettingsForm.StartMode = CInt(MainForm.SettingsForm.PrimaryMode)

        MainForm.SettingsForm.Show()
    End Sub

    Private Sub OpenAlternateSettings(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataHelpers.SettingsRequested = True
        MainForm.SettingsForm.Ptoedcm = True
        MainForm.SettingsForm.StartMode = CInt(MainForm.SettingsForm.SecondaryMode)

        MainForm.SettingsForm.Show()
    End Sub

    Private Sub HideFilterPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Hiding the filter panel moves focus to SearchInput, while showing it focuses
        ' FourthTextBox; both toggle DetailPanel.Enabled.
        MainPanel.Visible = False : Me.DetailPanel.Enabled = True : DirectCast(SearchInput, Control).Focus()
    End Sub

    Private Sub ShowFilterPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainPanel.Visible = True : MainPanel.BringToFront() : Me.DetailPanel.Enabled = False : DirectCast(FourthTextBox, Control).Focus()
    End Sub

    Private Sub HandleKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Forwards only the key code and the sender to the shared navigation helper.
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub

    Private Sub SyncCheckboxVisibility(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' SecondCheckBox is shown only while FirstCheckBox is checked, and unchecking the first
        ' also clears the second so no hidden option stays on.
        SecondCheckBox.Visible = FirstCheckBox.Checked
        If Not FirstCheckBox.Checked Then SecondCheckBox.Checked = False
    End Sub

    Private Sub LoadFieldValues(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Copies help values only when a selection exists and _isLocked is off; any exception,
            ' including too few values, is swallowed.
            If DirectCast(ThirdHelpBox, TextBox).Text.Trim <> StringTable.BlankText Then
                If Not _isLocked Then
                    DirectCast(NinthTextBox, TextBox).Text = ThirdHelpBox.HelpValues(0)
                    ' The setting at UseMaskedDateIndex decides whether HelpValues(2) goes into
                    ' the masked StartDate or into EighthTextBox.
                    If ImportModule.RecordValues(CInt(ImportModule.UseMaskedDateIndex)) = StringTable.GetString1018 Then DirectCast(StartDate, MaskedTextBox).Text = ThirdHelpBox.HelpValues(2) Else DirectCast(EighthTextBox, TextBox).Text = ThirdHelpBox.HelpValues(2)
                End If
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Starts from HelpValues(1), subtracts the database amount for biy, then subtracts the
    ''' SkuColumn value of each grid row whose LocationColumn equals biy; for example 100 minus 30
    ''' minus grid rows 10 and 5 gives 55. Returns 0 when the box is blank.
    ''' </summary>
    Private Function ComputeRemainingAmount(ByVal biy As Integer) As Double
        Dim res As Double = 0
        If DirectCast(ThirdHelpBox, TextBox).Text.Trim <> StringTable.BlankText Then
            Dim i As Integer = 0
            res = CDbl(ThirdHelpBox.HelpValues(1))
            ' The StringAt7324 condition with the document number is appended only when
            ' _documentNumber is positive; otherwise BlankText is appended.
            res -= Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7743 + biy.ToString & IIf(_documentNumber > 0, StringTable.StringAt7324 + _documentNumber.ToString, StringTable.BlankText), True))
            For i = 0 To Me.ResultGrid.RowCount - 1
                ' Cell values are Object, so the comparison and the subtraction below are
                ' late-bound conversions.
                If Me.ResultGrid.Item(LocationColumn.Name, i).Value = biy Then
                    res -= Me.ResultGrid.Item(SkuColumn.Name, i).Value
                End If
            Next
        End If
        Return res
    End Function

    Private Sub ToggleOptionalPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ExportButton is visible exactly while ThirdCheckBox is unchecked.
        DirectCast(ExportButton, Control).Visible = (IIf(ThirdCheckBox.Checked = False, True, False))
    End Sub

    ''' <summary>
    ''' Fourteen configured captions drive the labels and their inputs; the whole body shares one
    ''' empty Catch, so an exception stops the remaining assignments without a message.
    ''' </summary>
    Private Sub PopulateSummaryLabels()
        Try
            ShippingLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption1Index)))
            TaxLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption2Index)))
            RegionLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption3Index)))
            VendorLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption4Index)))
            SubtitleLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption5Index)))
            TitleLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption6Index)))
            EighteenthLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption7Index)))
            SeventeenthLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption8Index)))
            CategoryLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption9Index)))
            DateLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption10Index)))
            NotesLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption11Index)))
            DiscountLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption12Index)))
            TotalLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption13Index)))
            PriceLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.FieldCaption14Index)))

            ' Each label is shown only when its caption is not blank.
            ShippingLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption1Index)) <> StringTable.BlankText, True, False)
            TaxLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption2Index)) <> StringTable.BlankText, True, False)
            RegionLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption3Index)) <> StringTable.BlankText, True, False)
            VendorLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption4Index)) <> StringTable.BlankText, True, False)
            SubtitleLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption5Index)) <> StringTable.BlankText, True, False)
            TitleLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption6Index)) <> StringTable.BlankText, True, False)
            EighteenthLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption7Index)) <> StringTable.BlankText, True, False)
            SeventeenthLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption8Index)) <> StringTable.BlankText, True, False)
            CategoryLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption9Index)) <> StringTable.BlankText, True, False)
            DateLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption10Index)) <> StringTable.BlankText, True, False)
            NotesLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption11Index)) <> StringTable.BlankText, True, False)
            DiscountLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption12Index)) <> StringTable.BlankText, True, False)
            TotalLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption13Index)) <> StringTable.BlankText, True, False)
            PriceLabel.Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption14Index)) <> StringTable.BlankText, True, False)

            ' Each input follows its caption's visibility in order, so caption 5 controls
            ' QuantityInput, caption 13 DueDate and caption 14 EndDate.
            DirectCast(ShippingInput, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption1Index)) <> StringTable.BlankText, True, False)
            DirectCast(TaxInput, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption2Index)) <> StringTable.BlankText, True, False)
            DirectCast(RegionInput, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption3Index)) <> StringTable.BlankText, True, False)
            DirectCast(VendorInput, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption4Index)) <> StringTable.BlankText, True, False)
            DirectCast(QuantityInput, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption5Index)) <> StringTable.BlankText, True, False)
            DirectCast(CodeInput, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption6Index)) <> StringTable.BlankText, True, False)
            DirectCast(NameInput, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption7Index)) <> StringTable.BlankText, True, False)
            DirectCast(TenthTextBox, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption8Index)) <> StringTable.BlankText, True, False)
            DirectCast(CategoryInput, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption9Index)) <> StringTable.BlankText, True, False)
            DirectCast(DateInput, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption10Index)) <> StringTable.BlankText, True, False)
            DirectCast(NotesInput, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption11Index)) <> StringTable.BlankText, True, False)
            DirectCast(DiscountInput, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption12Index)) <> StringTable.BlankText, True, False)
            DirectCast(DueDate, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption13Index)) <> StringTable.BlankText, True, False)
            DirectCast(EndDate, Control).Visible = IIf(ImportModule.RecordValues(CInt(ImportModule.FieldCaption14Index)) <> StringTable.BlankText, True, False)

        Catch

        End Try

    End Sub
End Class
End Namespace
