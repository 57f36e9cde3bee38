' Handles a report form's activation, its totals calculation and the search and keyboard events of
' its two grids. On activation in the alternate muted mode it reads three scalar values for the
' current filter text and category, runs commands for that record either on the live database or
' on a per-year archive file, then closes the form. Otherwise activation switches from the footer
' panel back to the main panel and reselects a grid cell. RecalculateTotals derives a chain of
' numeric text boxes from one another and ends by calling CopyResultsToSummary, so the order of
' its assignments matters. OnModeChanged and OnFixedCheckChanged rebuild labels and control
' visibility from the type combo box through LookupCodeText.
Imports Localization
Imports App.Forms
Imports myGTOOL

Namespace App
    Partial Public Class ReportForm2
        Inherits Form

#Region " ~ FormClosing ~ "

        ''' <summary>
        ''' The outer Try has an empty Catch, so any failure outside the inner handler ends
        ''' activation silently and the form stays open.
        ''' </summary>
        Private Sub OnFormActivated(ByVal sender As Object, ByVal e As System.EventArgs)
            Try
                If IsAlternate And IsMuted Then
                    Try
                        Dim recordId As Integer = 0
                        Dim recordYear As Integer = 0
                        Dim entryId As Integer = 0
                        Dim conn As OleDb.OleDbConnection
                        Dim dbPath As String = StringTable.EmptyText
                        Dim isOpened As Boolean = False
                        ' The three scalars use the same filter text and category index with
                        ' different query prefixes. The per-record work below runs only when both
                        ' recordId and recordYear come back positive.
                        recordId = DataHelpers.ExecuteScalarValue(DataHelpers.Db.connectionString, StringTable.GetString3802 & _filterText & StringTable.GetText3677 & _categoryIndex, False)
                        recordYear = DataHelpers.ExecuteScalarValue(DataHelpers.Db.connectionString, StringTable.GetString3803 & _filterText & StringTable.GetText3677 & _categoryIndex, False)
                        entryId = DataHelpers.ExecuteScalarValue(DataHelpers.Db.connectionString, StringTable.GetString3804 & _filterText & StringTable.GetText3677 & _categoryIndex, False)
                        If recordId > 0 And recordYear > 0 Then
                            ' When the stored year differs from DataHelpers.RunCounter, the
                            ' commands go to an archive file. Its name is built from ArchivePath,
                            ' the company number padded to five characters with "0", and
                            ' Mid(recordYear, 3, 2). For example, 2021 gives "21".
                            If DataHelpers.RunCounter <> recordYear Then
                                dbPath = ReportExporter.ArchivePath & StringTable.GetText3685 & TextFormatter.PadText(DataHelpers.CompanyNumber, 5, "0"c) & StringTable.CachedText1435 & Mid(recordYear, 3, 2) & StringTable.GetText3686
                                If My.Computer.FileSystem.FileExists(dbPath) Then
                                    conn = New OleDb.OleDbConnection(StringTable.GetString1037 & dbPath)
                                    conn.Open()
                                    isOpened = True
                                Else
                                    ' A missing archive file returns at once. This skips the two
                                    ' live-database commands at the end of the block and the close
                                    ' logic, so the form stays open.
                                    Exit Sub
                                End If
                            Else
                                ' Same year: the shared DataHelpers.Db connection is used.
                                ' isOpened stays False, so that connection is not closed below.
                                conn = DataHelpers.Db.connectionString
                            End If
                            ' Both commands target recordId on the chosen connection. A third one
                            ' runs through MDBTool only when RunCounter is 2023 or later.
                            DataHelpers.ExecuteNonQuery(conn, StringTable.CachedText1268 & _filterText & StringTable.GetText3689 & recordId, True, True, StringTable.EmptyText)
                            DataHelpers.ExecuteNonQuery(conn, StringTable.CachedText1268 & _filterText & StringTable.GetText3690 & recordId, False, True, StringTable.EmptyText)
                            If DataHelpers.RunCounter >= 2023 Then MDBTool.DBQuery(conn, StringTable.CachedText1268 & _filterText & StringTable.CachedString5599 & recordId, False)
                            ' Only a connection opened here is closed and disposed. Close errors
                            ' are swallowed so the live commands below still run.
                            Try
                                If isOpened = True Then
                                    conn.Close()
                                    conn.Dispose()
                                End If
                            Catch
                            End Try
                        End If
                        ' These two commands run on the live database, keyed by filter text and
                        ' category index. They run whether or not the per-record block ran.
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetText3687 & FilterText & StringTable.CachedString5415 & _categoryIndex, True, True, StringTable.EmptyText)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetText3687 & _filterText & StringTable.GetText3677 & _categoryIndex, True, True, StringTable.EmptyText)
                    Catch ex As Exception
                        ' The error is only shown in a message box. Execution then falls through
                        ' to the close logic below.
                        MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                    End Try
                End If
                ' In alternate mode, or when FilterLevel is nonzero, activation closes the form.
                ' Only the standard mode returns to the main panel.
                If IsAlternate Then
                    Me.Close()
                ElseIf FilterLevel <> 0 Then
                    Me.Close()
                Else
                    ' The return to the main panel happens only while the footer panel is showing
                    ' and the overlay panel is hidden.
                    If FooterPanel.Visible And Not OverlayPanel.Visible Then
                        FooterPanel.Visible = False
                        MainPanel.BringToFront()
                        MainPanel.Visible = True
                        HeaderButton1.Visible = True
                        HeaderButton2.Visible = True
                        HeaderLabel.Visible = True
                        ' When _hasError is set, the detail grid is prepared again and refilled
                        ' from FooterText plus a suffix and -1.
                        If _hasError Then
                            PrepareDetailGrid()
                            DataHelpers.FillGrid(DataHelpers.Db.connectionString, FooterText & StringTable.CachedString5423 & -1, DetailGrid)
                        End If
                        ' An empty main grid in standard mode triggers HandleBackAction with the
                        ' same sender and arguments.
                        If MainGrid.RowCount = 0 And IsAlternate = False Then HandleBackAction(sender, e)
                        MainPanel.Focus()
                        MainGrid.Focus()
                        Try
                            ' Reselects the cell at column _helpPage, row _columnWidth. The
                            ' RowCount test makes sure that row exists, and the empty Catch
                            ' absorbs a column index out of range.
                            If MainGrid.RowCount > 0 And MainGrid.RowCount > _columnWidth Then MainGrid.Item(_helpPage, _columnWidth).Selected = True
                        Catch
                        End Try
                    End If
                End If
            Catch
            End Try
        End Sub

#End Region

#Region " ~ EnabledChanged ~ "

        ''' <summary>
        ''' Together with OnDiscountUnchecked, exactly one of the two handlers recalculates for each
        ''' state of FixedCheckBox. Both do so only while the footer panel is visible.
        ''' </summary>
        Private Sub OnDiscountChecked(ByVal sender As Object, ByVal e As System.EventArgs)
            If FooterPanel.Visible Then
                If FixedCheckBox.Checked Then RecalculateTotals()
            End If
        End Sub

#End Region

#Region " ~ EnabledChanged ~ "

        ''' <summary>
        ''' Mirror of OnDiscountChecked: it acts only while FixedCheckBox is unchecked.
        ''' </summary>
        Private Sub OnDiscountUnchecked(ByVal sender As Object, ByVal e As System.EventArgs)
            If FixedCheckBox.Checked Then Exit Sub
            If FooterPanel.Visible Then
                RecalculateTotals()
            End If
        End Sub

#End Region

#Region " ~ Public Methods ~ "

        ''' <summary>
        ''' Recomputes the totals in place. Each step reads the Value of boxes written earlier, so
        ''' the order matters. The empty Catch stops a failing conversion part-way, leaving the
        ''' earlier boxes already updated.
        ''' </summary>
        Public Sub RecalculateTotals()
            Try
                ' Product of two boxes, for example 10 × 12.50 = 125. Reassigning Text from Value
                ' sends the product through the control's numeric value before later steps read
                ' it.
                NinthTextBox.Text = FifthTextBox.Value * FourteenthTextBox.Value
                NinthTextBox.Text = NinthTextBox.Value

                'don't move this down, being used in below
                TwelfthTextBox.Text = 0
                ThirteenthTextBox.Text = 0
                FourthTextBox.Text = 0
                ' With GetReminderCheck checked, no amounts are recomputed. Net is rederived only
                ' when FixedCheckBox is checked, ThirdTextBox sums the existing amounts, and
                ' CopyResultsToSummary is not called.
                If GetReminderCheck.Checked Then
                    If FixedCheckBox.Checked Then
                        ' Net = Ninth − Tenth. For example, 125 − 5 = 120.
                        NetAmountTextBox.Text = NinthTextBox.Value - TenthTextBox.Value
                        NetAmountTextBox.Text = NetAmountTextBox.Value
                    End If

                    'Tax, net total
                    ThirdTextBox.Text = NetAmountTextBox.Value + SecondTextBox.Value + EighthTextBox.Value + SeventhTextBox.Value + FirstTextBox.Value
                Else
                    ' The DeductionCheckBox path is the only path that recomputes the amounts in
                    ' Second, Seventh, Eighth and First.
                    If DeductionCheckBox.Checked Then
                        If FixedCheckBox.Checked Then
                            NetAmountTextBox.Text = NinthTextBox.Value - TenthTextBox.Value
                            NetAmountTextBox.Text = NetAmountTextBox.Value
                        End If

                        ' These amounts are cleared first so that a skipped calculation leaves
                        ' zero, not a stale amount. First is cleared only when Eleventh is
                        ' positive. Otherwise it keeps its previous value.
                        SecondTextBox.Text = 0
                        SeventhTextBox.Text = 0
                        EighthTextBox.Text = 0

                        If EleventhTextBox.Value > 0 Then
                            FirstTextBox.Text = 0
                        End If
                        ' In VB And binds tighter than Or, so this reads as (Type 1 and Second 2)
                        ' or (Type 7 and Second 1) or (RunCounter ≥ 2023 and Type 4, 5 or 6).
                        ' These combinations leave the three amounts at zero, and for Type 1 First
                        ' is zeroed as well.
                        If TypeComboBox.SelectedIndex = 1 And SecondComboBox.SelectedIndex = 2 Or TypeComboBox.SelectedIndex = 7 And SecondComboBox.SelectedIndex = 1 Or (DataHelpers.RunCounter >= 2023 And (TypeComboBox.SelectedIndex = 4 Or TypeComboBox.SelectedIndex = 5 Or TypeComboBox.SelectedIndex = 6)) Then
                            SecondTextBox.Text = 0
                            SeventhTextBox.Text = 0
                            EighthTextBox.Text = 0
                            If TypeComboBox.SelectedIndex = 1 And (SecondComboBox.SelectedIndex = 2 Or SecondComboBox.SelectedIndex = 3) Then
                                FirstTextBox.Text = 0
                            End If
                        Else
                            ' Rate-based amounts are computed only for a positive rate. All
                            ' results are rounded down to two decimals by NumTool.GetRoundedVal.
                            If DiscountRateTextBox.Value > 0 Then
                                If FirstComboBox.Text.Trim = StringTable.CachedString553 Then 'Amount
                                    TwelfthTextBox.Text = DiscountRateTextBox.Value

                                    ' Amount mode: Second = Net × rate / 100. Net 120.55 with rate
                                    ' 5 gives 6.0275, rounded down to 6.02. For a new record with
                                    ' GetCombo2 past index 0, this is scaled by 65/100 again:
                                    ' 3.913, rounded down to 3.91.
                                    If GetCombo2.SelectedIndex > 0 And _isNewRecord Then
                                        SecondTextBox.Text = CDbl(NumTool.GetRoundedVal(NetAmountTextBox.Value * TwelfthTextBox.Value / 100, 2, NumTool.RoundType.ROUND_DOWN))
                                        SecondTextBox.Text = CDbl(NumTool.GetRoundedVal(SecondTextBox.Value * 65 / 100, 2, NumTool.RoundType.ROUND_DOWN))
                                    Else
                                        SecondTextBox.Text = CDbl(NumTool.GetRoundedVal(NetAmountTextBox.Value * TwelfthTextBox.Value / 100, 2, NumTool.RoundType.ROUND_DOWN))
                                    End If
                                ElseIf FirstComboBox.Text.Trim = StringTable.CachedString552 Then 'Percentage 
                                    ' Percentage mode splits the rate equally: 5 gives 2.5 and
                                    ' 2.5. With Net 120, Seventh and Eighth are 3.00 each, or 1.95
                                    ' each after the 65/100 scaling for a new record.
                                    ThirteenthTextBox.Text = DiscountRateTextBox.Value / 2
                                    FourthTextBox.Text = DiscountRateTextBox.Value / 2
                                    If GetCombo2.SelectedIndex > 0 And _isNewRecord Then
                                        SeventhTextBox.Text = CDbl(NumTool.GetRoundedVal(NetAmountTextBox.Value * ThirteenthTextBox.Value / 100, 2, NumTool.RoundType.ROUND_DOWN))
                                        EighthTextBox.Text = CDbl(NumTool.GetRoundedVal(NetAmountTextBox.Value * FourthTextBox.Value / 100, 2, NumTool.RoundType.ROUND_DOWN))
                                        SeventhTextBox.Text = CDbl(NumTool.GetRoundedVal(SeventhTextBox.Value * 65 / 100, 2, NumTool.RoundType.ROUND_DOWN))
                                        EighthTextBox.Text = CDbl(NumTool.GetRoundedVal(EighthTextBox.Value * 65 / 100, 2, NumTool.RoundType.ROUND_DOWN))
                                    Else
                                        SeventhTextBox.Text = CDbl(NumTool.GetRoundedVal(NetAmountTextBox.Value * ThirteenthTextBox.Value / 100, 2, NumTool.RoundType.ROUND_DOWN))
                                        EighthTextBox.Text = CDbl(NumTool.GetRoundedVal(NetAmountTextBox.Value * FourthTextBox.Value / 100, 2, NumTool.RoundType.ROUND_DOWN))
                                    End If
                                End If
                            End If

                            ' First = Net × Eleventh / 100. For example, 120 × 2 / 100 = 2.40.
                            ' With Eleventh at zero, First is left as it is.
                            If EleventhTextBox.Value > 0 Then
                                FirstTextBox.Text = CDbl(NumTool.GetRoundedVal(NetAmountTextBox.Value * EleventhTextBox.Value / 100, 2, NumTool.RoundType.ROUND_DOWN))
                            End If
                        End If
                    Else
                        ' Without DeductionCheckBox, only the rate boxes are set. The amounts keep
                        ' their previous values and still enter the sum below.
                        If FirstComboBox.Text.Trim = StringTable.CachedString553 Then 'Amount
                            TwelfthTextBox.Text = DiscountRateTextBox.Value

                        ElseIf FirstComboBox.Text.Trim = StringTable.CachedString552 Then 'Percentage 
                            ThirteenthTextBox.Text = DiscountRateTextBox.Value / 2
                            FourthTextBox.Text = DiscountRateTextBox.Value / 2
                        End If
                    End If

                    ' Mode 1 with Type 1 takes the net alone. Otherwise Third is the sum, for
                    ' example 120 + 6 + 0 + 0 + 2.40 = 128.40.
                    If ModeComboBox.SelectedIndex = 1 And TypeComboBox.SelectedIndex = 1 Then
                        ThirdTextBox.Text = NetAmountTextBox.Value
                    Else
                        'Tax, net total
                        ThirdTextBox.Text = NetAmountTextBox.Value + SecondTextBox.Value + EighthTextBox.Value + SeventhTextBox.Value + FirstTextBox.Value
                    End If

                    ' The summary boxes are refreshed only on the non-reminder path.
                    CopyResultsToSummary()
                End If
            Catch
            End Try


        End Sub

        ''' <summary>
        ''' Resets the four summary boxes to 0 on every call. They are then copied from Second,
        ''' Eighth, Seventh and First only for a positive Val of the supplier text, an existing
        ''' record, a price type other than index 0, no loading in progress, and a sale type of 1, 2
        ''' or 3. Val of empty text is 0, so a blank supplier leaves all four at zero.
        ''' </summary>
        Private Sub CopyResultsToSummary()
            SummaryTextBox1.Text = 0
            SummaryTextBox2.Text = 0
            SummaryTextBox3.Text = 0
            SummaryTextBox4.Text = 0
            If Val(SupplierTextbox.Text) > 0 Then
                If _isNewRecord = False And PriceTypeComboBox.SelectedIndex <> 0 Then
                    If _isBusyLoading = False Then
                        Select Case SaleTypeComboBox.SelectedIndex

                            Case 1
                                SummaryTextBox1.Text = SecondTextBox.Text
                                SummaryTextBox2.Text = EighthTextBox.Text
                                SummaryTextBox3.Text = SeventhTextBox.Text
                                SummaryTextBox4.Text = FirstTextBox.Text
                            Case 2, 3
                                SummaryTextBox1.Text = SecondTextBox.Text
                                SummaryTextBox2.Text = EighthTextBox.Text
                                SummaryTextBox3.Text = SeventhTextBox.Text
                                SummaryTextBox4.Text = FirstTextBox.Text
                        End Select
                    End If
                End If
            End If

        End Sub

#End Region

#Region " ~ Private Methods ~ "

        ''' <summary>
        ''' Matches the trimmed, uppercased code against four pairs of table strings. With
        ''' useCaption it returns the pair's caption string; otherwise it returns the second code of
        ''' the pair. Unmatched codes return EmptyText, and a Nothing code throws on Trim.
        ''' </summary>
        Public Function LookupCodeText(ByVal code As String, Optional ByVal useCaption As Boolean = True) As String
            Select Case code.Trim.ToUpper
                Case StringTable.GetString3806, StringTable.GetString3807 : If useCaption Then Return StringTable.CachedString553 Else Return StringTable.GetString3807
                Case StringTable.GetString3808, StringTable.CachedText1437 : If useCaption Then Return StringTable.CachedString552 Else Return StringTable.CachedText1437
                Case StringTable.GetString3809, StringTable.GetString3810 : If useCaption Then Return StringTable.GetCachedString2709 Else Return StringTable.GetString3810
                Case StringTable.DecodedText3105, StringTable.GetString3811 : If useCaption Then Return StringTable.GetString3812 Else Return StringTable.GetString3811
                Case Else : Return StringTable.EmptyText
            End Select
        End Function

#End Region

#Region " ~ KeyDown ~ "

        ''' <summary>
        ''' Shares the keyboard handling in ToolModule.ControlKeyDown with OnGridKeyDown.
        ''' </summary>
        Private Sub OnFieldKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            ToolModule.ControlKeyDown(sender, e)
        End Sub

#End Region

#Region " ~ Activated ~ "

        ''' <summary>
        ''' The SecondComboBox list is rebuilt only when its item count shows the other list is
        ''' loaded: five items for Type 1, two for Type 7. This avoids resetting the selection to
        ''' index 0 on every change. These indices feed the Type/Second conditions in
        ''' RecalculateTotals.
        ''' </summary>
        Private Sub OnModeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            If FooterPanel.Visible Or IsAlternate Then
                If TypeComboBox.SelectedIndex = 1 Or TypeComboBox.SelectedIndex = 7 Then
                    TwentyFirstLabel.Visible = True
                    SecondComboBox.Visible = True
                    If TypeComboBox.SelectedIndex = 1 And SecondComboBox.Items.Count < 3 Then
                        SecondComboBox.Items.Clear()

                        SecondComboBox.Items.Insert(0, StringTable.DecodedText3239)
                        SecondComboBox.Items.Insert(1, StringTable.DecodedText3240)
                        SecondComboBox.Items.Insert(2, StringTable.DecodedText3241)
                        SecondComboBox.Items.Insert(3, StringTable.GetCachedString2710)
                        SecondComboBox.Items.Insert(4, StringTable.GetString5033)

                        SecondComboBox.SelectedIndex = 0
                    ElseIf SecondComboBox.Items.Count > 2 And TypeComboBox.SelectedIndex = 7 Then
                        SecondComboBox.Items.Clear()

                        SecondComboBox.Items.Insert(0, StringTable.GetString5080)
                        SecondComboBox.Items.Insert(1, StringTable.GetString5081)

                        SecondComboBox.SelectedIndex = 0
                    End If
                Else
                    TwentyFirstLabel.Visible = False
                    SecondComboBox.Visible = False
                End If
            End If

            ' From here on the handler runs whatever the footer visibility, so labels always
            ' follow the current type text.
            EighteenthLabel.Visible = True
            EighteenthLabel.Text = LookupCodeText(TypeComboBox.Text)
            TaxLabel.Text = StringTable.DecodedText3331
            NoteLabel.Text = StringTable.DecodedText3333

            CurrencyCheckBox.Visible = False
            ' The type text is compared after trimming and uppercasing, against the same table
            ' strings that LookupCodeText matches. Both special cases force FirstComboBox to index
            ' 1 and lock it. Only the other types unlock it.
            Select Case TypeComboBox.Text.Trim.ToUpper
                Case StringTable.GetString3809
                    ErrorLabel.Visible = False
                    EndLabel.Visible = True
                    ModeComboBox.Visible = False
                    ModeTextbox.Visible = False
                    ExtraLabel.Visible = False
                    NineteenthLabel.Visible = False
                    ReferenceTextbox.Visible = False
                    ReferenceLabel.Visible = False
                    RemarkTextbox.Visible = False
                    RemarkLabel.Visible = False
                    FirstComboBox.SelectedIndex = 1
                    FirstComboBox.Enabled = False
                Case StringTable.DecodedText3105
                    CurrencyCheckBox.Visible = True
                    ExtraLabel.Visible = True
                    NineteenthLabel.Visible = True

                    OptionControl1.Visible = False
                    OptionControl2.Visible = False
                    OptionControl3.Visible = False
                    OptionControl4.Visible = False
                    OptionControl5.Visible = False
                    OptionControl6.Visible = False
                    EndLabel.Visible = False
                    EndLabel.SendToBack()
                    ReferenceTextbox.Visible = False
                    ReferenceLabel.Visible = False
                    RemarkTextbox.Visible = False
                    RemarkLabel.Visible = False

                    ' CurrencyCheckBox has just been made visible, but its Checked state carries
                    ' over. When it is unchecked, alternate captions are used and some of the
                    ' controls hidden above are shown again.
                    If CurrencyCheckBox.Checked = False Then
                        TaxLabel.Text = StringTable.CachedString5600
                        NoteLabel.Text = StringTable.CachedString5601
                        ExtraLabel.Visible = False
                        NineteenthLabel.Visible = False

                        OptionControl5.Visible = True
                        OptionControl6.Visible = True
                        ReferenceTextbox.Visible = True
                        ReferenceLabel.Visible = True
                        EndLabel.Visible = True
                        EndLabel.BringToFront()
                    End If
                    FirstComboBox.SelectedIndex = 1
                    FirstComboBox.Enabled = False
                Case Else
                    EndLabel.Visible = False
                    ModeComboBox.Visible = True
                    ModeTextbox.Visible = True
                    ExtraLabel.Visible = True
                    NineteenthLabel.Visible = True
                    ReferenceTextbox.Visible = True
                    ReferenceLabel.Visible = True
                    RemarkTextbox.Visible = True
                    RemarkLabel.Visible = True
                    FirstComboBox.Enabled = True
            End Select

            ' GetReminderCheck is revealed and unchecked only for edit mode 1 on a new alternate
            ' record whose type label equals this table string. This sends the next
            ' RecalculateTotals down the non-reminder path.
            If _editMode = 1 And _isNewRecord And IsAlternate And EighteenthLabel.Text = StringTable.DecodedText3104 Then
                GetReminderCheck.Visible = True
                GetReminderCheck.Checked = False
            End If
        End Sub

#End Region

#Region " ~ GotFocus ~ "

        Private Sub OnPlaceholderClick2(ByVal sender As Object, ByVal e As System.EventArgs)

        End Sub

#End Region

#Region " ~ Keydown ~ "

        Private Sub OnGridKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            ToolModule.ControlKeyDown(sender, e)
        End Sub

#End Region

#Region " ~ Click ~ "

        Private Sub OnMinimizeClick(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.WindowState = FormWindowState.Minimized
        End Sub

#End Region

#Region " ~ KeyDown ~ "

        ''' <summary>
        ''' Navigation keys in the search box move focus to MainGrid, so they scroll the grid
        ''' instead of the text.
        ''' </summary>
        Private Sub OnSearchKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                MainGrid.Focus()

            End If
        End Sub

#End Region

#Region " ~ Click ~ "

        ''' <summary>
        ''' Searches MainGrid in the column held by ToolModule.colindex, using NameTextbox. Nothing
        ''' happens when the grid has no rows.
        ''' </summary>
        Private Sub OnSearchClick(ByVal sender As Object, ByVal e As System.EventArgs)
            If MainGrid.Rows.Count < 1 Then Exit Sub
            ToolModule.check4Search(MainGrid, ToolModule.colindex, NameTextbox, False, False)
        End Sub

#End Region

#Region " ~ CellMouseDoubleClick ~ "

        ''' <summary>
        ''' A click on the header row (RowIndex −1) is ignored. Other clicks reach OnGridRowChanged
        ''' only while CloseButton is enabled.
        ''' </summary>
        Private Sub OnCellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
            Try
                If e.RowIndex >= 0 Then

                    If CloseButton.Enabled Then OnGridRowChanged(sender, e)

                End If
            Catch

            End Try
        End Sub

#End Region

#Region " ~ keydown ~ "

        ''' <summary>
        ''' Enter is marked Handled to suppress the control's default Enter handling before the row
        ''' is opened. Arrow, Next (PageDown) and Prior (PageUp) keys clear NameTextbox, so a typed
        ''' search starts over.
        ''' </summary>
        Private Sub OnEnterKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                If CloseButton.Enabled Then OnGridRowChanged(sender, e)
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                NameTextbox.Text = StringTable.EmptyText
            End If
        End Sub

#End Region

#Region " ~ KeyPress ~ "

        ''' <summary>
        ''' Passes each typed character to DataHelpers.HandleKeyChar together with NameTextbox.
        ''' </summary>
        Private Sub OnKeyPressForward(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
            DataHelpers.HandleKeyChar(e.KeyChar, NameTextbox)
        End Sub

#End Region

#Region " ~ GotFocus ~ "


        ''' <summary>
        ''' Each time the overlay becomes visible, its caption follows IncludeCheckBox and three
        ''' input boxes are emptied. Hiding it changes nothing.
        ''' </summary>
        Private Sub OnPanelVisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            If OverlayPanel.Visible Then

                If IncludeCheckBox.Checked Then
                    ThirteenthLabel.Text = StringTable.CheckedCaption
                Else
                    ThirteenthLabel.Text = StringTable.GetText3488
                End If

                SixteenthTextBox.Text = StringTable.EmptyText
                FifteenthTextBox.Text = StringTable.EmptyText
                SixthTextBox.Text = StringTable.EmptyText

            End If
        End Sub

#End Region

#Region " ~ SelectedIndexChanged ~ "

        ''' <summary>
        ''' For the mode matching this table string, Eleventh, First and the fourth summary box are
        ''' blanked before RefreshTypeFields runs.
        ''' </summary>
        Private Sub OnTypeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            ErrorLabel.Visible = False
            InfoLabel.Visible = False
            If ModeComboBox.Text = StringTable.GetString5076 Then
                EleventhTextBox.Text = StringTable.EmptyText
                FirstTextBox.Text = StringTable.EmptyText
                SummaryTextBox4.Text = StringTable.EmptyText
            End If
            RefreshTypeFields()

        End Sub

#End Region

#Region " ~ Click ~ "


        ''' <summary>
        ''' Searches DetailGrid in the column of its current cell, and only when it has rows.
        ''' </summary>
        Private Sub OnColumnSearchClick(ByVal sender As Object, ByVal e As System.EventArgs)
            If DetailGrid.Rows.Count > 0 Then
                ToolModule.check4Search(DetailGrid, DetailGrid.CurrentCell.ColumnIndex, DetailSearchTextbox, False, False)
            End If
        End Sub

#End Region

#Region " ~ KeyDown ~ "

        ''' <summary>
        ''' Navigation keys move focus to DetailGrid, as OnSearchKeyDown does for MainGrid.
        ''' </summary>
        Private Sub OnGridArrowKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                DetailGrid.Focus()
            End If
        End Sub


#End Region

#Region " ~ EnabledChanged ~ "

        ''' <summary>
        ''' A checked FixedCheckBox locks the rate input. RecalculateTotals then rederives Net from
        ''' Ninth − Tenth instead.
        ''' </summary>
        Private Sub OnFixedCheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

            If FixedCheckBox.Checked Then
                DiscountRateLabel.Enabled = False
                DiscountRateTextBox.Enabled = False
            Else
                DiscountRateLabel.Enabled = True
                DiscountRateTextBox.Enabled = True
            End If

            EighteenthLabel.Text = LookupCodeText(TypeComboBox.Text)
        End Sub

#End Region

        ''' <summary>
        ''' Recalculates only while the footer panel is visible, the same guard the check handlers
        ''' use.
        ''' </summary>
        Private Sub OnRecalcClick(ByVal sender As Object, ByVal e As System.EventArgs)
            If FooterPanel.Visible Then RecalculateTotals()
        End Sub

        Private Sub OnPlaceholderChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        End Sub
    End Class
End Namespace
