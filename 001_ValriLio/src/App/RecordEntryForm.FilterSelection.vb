' Event handlers for the record entry form that react to filter combo boxes, check boxes, key
' presses, grid header clicks and a delete button. The filter handlers each build a text fragment
' from the selected entry and store it in a form property: DetailText, Brand or FilterText. They
' then call RefreshGridData so the grid reloads with that fragment. The other handlers switch
' Enabled, Visible and ReadOnly on input controls according to _accessLevel, check states and
' selected indexes, then call RecalculateTotals or RecalculateAmounts. _isBusy is shared by all
' three header sort pairs and flips the sort direction on each call.
Imports System.ComponentModel
Imports myGTOOL
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class RecordEntryForm
    Inherits Form

    ''' <summary>
    ''' Builds DetailText from the cbOd selection. Index 0, or text equal to the uppercased
    ''' GetString4017 entry, clears the fragment. Access level 9 maps exactly six texts. Any other
    ''' text at that level leaves DetailText as it was, because the Select Case has no Case Else.
    ''' </summary>
    Private Sub ApplyFilterSelection(sender As Object, e As EventArgs)
        Try
            If _accessLevel = 9 Then
                ' And, not AndAlso, is used here, so both comparisons are always evaluated.
                If cbOd.SelectedIndex > 0 And cbOd.Text <> StringTable.GetString4017.ToUpper Then
                    Dim [cSTR] As String = cbOd.Text.ToUpper
                    Select Case [cSTR]
                        Case StringTable.GetString883.ToUpper
                            DetailText = StringTable.GetString4018
                        Case StringTable.GetString884.ToUpper
                            DetailText = StringTable.GetString4019
                        Case StringTable.GetString885.ToUpper
                            DetailText = StringTable.GetString4020
                        Case StringTable.GetString886.ToUpper
                            DetailText = StringTable.GetString4021
                        Case StringTable.DecodedText3129.ToUpper
                            ' The RunCounter value sits between two fixed strings, so the fragment
                            ' changes with the counter as well as with the selection.
                            DetailText = StringTable.GetString4022 & DataHelpers.RunCounter & StringTable.GetString4023
                        Case StringTable.DecodedText3130.ToUpper
                            DetailText = StringTable.GetString4024 & DataHelpers.RunCounter & StringTable.GetString4023
                    End Select
                Else
                    DetailText = StringTable.EmptyText
                End If
            Else
                If cbOd.SelectedIndex > 0 And cbOd.Text <> StringTable.GetString4017.ToUpper Then
                    If AllowEdit Then
                        ' When editing is allowed, the fragment comes from AppUtils.GetFieldFormat
                        ' for the selected index, and AllowEdit is passed through.
                        DetailText = StringTable.GetString1155 & AppUtils.GetFieldFormat(cbOd.SelectedIndex, True, AllowEdit)
                    Else
                        If cbOd.Text.ToUpper = StringTable.DecodedText3129.ToUpper Then
                            DetailText = StringTable.GetString4022 & DataHelpers.RunCounter & StringTable.GetString4023
                        ElseIf cbOd.Text.ToUpper = StringTable.DecodedText3130.ToUpper Then
                            DetailText = StringTable.GetString4024 & DataHelpers.RunCounter & StringTable.GetString4023
                        Else
                            ' This inner Try keeps a failure in the button-visibility logic from
                            ' blocking the DetailText assignment that follows it.
                            Try
                                btnWriteImage.Visible = False
                                ' VB's And binds tighter than Or. The test therefore reads
                                ' (Edition = 3649 text And separator <> 3650 text) Or (Edition =
                                ' 3650 text And separator = 3649 text), and the whole result is
                                ' then Anded with CanEdit.
                                If (DataHelpers.Edition = StringTable.GetText3649 And PeriodHelpers.SeparatorText <> StringTable.GetText3650 Or DataHelpers.Edition = StringTable.GetText3650 And PeriodHelpers.SeparatorText = StringTable.GetText3649) And CanEdit Then
                                    Select Case cbOd.SelectedIndex
                                        Case 1, 2, 4, 5, 7, 8, 10, 11
                                            ' The button is shown for any listed index once
                                            ' RunCounter is above 2020. When RunCounter is exactly
                                            ' 2020, only indexes 10 and 11 show it. Example:
                                            ' counter 2020 with index 4 keeps it hidden, while
                                            ' counter 2021 with index 4 shows it. Indexes 3, 6 and
                                            ' 9 never show it.
                                            If (DataHelpers.RunCounter = 2020 And (cbOd.SelectedIndex = 10 Or cbOd.SelectedIndex = 11)) Or DataHelpers.RunCounter > 2020 Then
                                                btnWriteImage.Visible = True
                                            End If
                                    End Select
                                End If
                            Catch ex As Exception
                            End Try
                            ' The edition decides the format path. One edition uses GetFieldFormat
                            ' with editing forced off. The other maps the index through
                            ' DataHelpers.MapColumnIndex.
                            If DataHelpers.Edition = StringTable.GetText3649 Then
                                DetailText = StringTable.GetString1155 & AppUtils.GetFieldFormat(cbOd.SelectedIndex, True, False)
                            Else
                                DetailText = StringTable.PrefixText & DataHelpers.MapColumnIndex(cbOd.SelectedIndex, StringTable.EmptyText)
                            End If
                        End If
                    End If
                Else
                    DetailText = StringTable.EmptyText
                End If
            End If
            ' Runs after every branch. If any step above throws, the outer Catch swallows it and
            ' the grid is not refreshed.
            RefreshGridData()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets Brand from the chosen cbChoOdm entry, wrapping ResolveTableName's result between two
    ''' fixed strings. Index 0 clears it. The grid then refreshes.
    ''' </summary>
    Private Sub UpdateTitleText(sender As Object, e As EventArgs)
        Try
            If cbChoOdm.SelectedIndex > 0 Then
                Brand = StringTable.GetString4025 & Me.ResolveTableName(cbChoOdm.Text, False) & StringTable.GetString1059
            Else
                Brand = StringTable.EmptyText
            End If
            RefreshGridData()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' FilterText embeds the selected index number itself, so index 3 gives GetString4026 &amp; "3"
    ''' &amp; GetString1059.
    ''' </summary>
    Public Sub RefreshFilterState(sender As Object, e As EventArgs)
        Try
            If cbDir.SelectedIndex > 0 Then
                FilterText = StringTable.GetString4026 & cbDir.SelectedIndex & StringTable.GetString1059
            Else
                FilterText = StringTable.EmptyText
            End If
            ' For any direction other than 2, the three sub-filter combos and the three dependent
            ' properties are reset before RefreshGridData. This order keeps the refresh from using
            ' stale values.
            If cbDir.SelectedIndex <> 2 Then
                cbHe.SelectedIndex = 0
                cbSt.SelectedIndex = 0
                cbPr.SelectedIndex = 0
                ExportFile = StringTable.EmptyText
                PaymentTerms = StringTable.EmptyText
                Salesman = StringTable.EmptyText
            End If
            RefreshGridData()
            Try
                ' The detail group is shown only at access level 1 with direction 2. Every other
                ' case hides it, resets the sub-combos, and shows an editable measurement column
                ' only when CanEdit is true.
                If _accessLevel = 1 And cbDir.SelectedIndex = 2 Then
                    gbD.Visible = True
                    cbSt.Visible = True
                    lblSt.Visible = True
                    cbSt.Visible = True
                    pnlPreview.Visible = False
                    dgvMeas.Columns(StringTable.GetText3662).Visible = False
                Else
                    gbD.Visible = False
                    lblHe.Visible = False
                    lblSt.Visible = False
                    PhotoType.Visible = False
                    cbSt.Visible = False
                    cbSt.SelectedIndex = 0
                    cbHe.SelectedIndex = 0
                    pnlPreview.Visible = False
                    If CanEdit Then
                        dgvMeas.Columns(StringTable.GetText3662).ReadOnly = False
                        dgvMeas.Columns(StringTable.GetText3662).Visible = True
                    Else
                        dgvMeas.Columns(StringTable.GetText3662).Visible = False
                    End If
                End If
            Catch ex As Exception

            End Try
            ' The angle controls are hidden and reset first. They are shown again only when the
            ' form is not editing, the access level is not 9, and direction 2 is selected.
            cbAngle.Visible = False
            btnAngle.Visible = False
            btnAngle.SelectedIndex = 0
            If IsEditing Or _accessLevel = 9 Then
                cbAngle.Visible = False
                btnAngle.Visible = False
                btnAngle.SelectedIndex = 0
            Else
                If cbDir.SelectedIndex = 2 Then
                    cbAngle.Visible = True
                    btnAngle.Visible = True
                    cbAngle.BringToFront()
                    btnAngle.BringToFront()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Marking the key as handled stops the control's default Enter processing. Editing starts only
    ''' when the entry panel is visible.
    ''' </summary>
    Private Sub HandleEnterKey2(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If pnlEntry.Visible Then
                BeginEdit(sender, e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' cbO1 is enabled only while cbOther is at index 7.
    ''' </summary>
    Private Sub UpdateBqEnabled(sender As Object, e As EventArgs)
        If cbOther.SelectedIndex = 7 Then
            cbO1.Enabled = True
        Else
            cbO1.Enabled = False
        End If
    End Sub
    Private Sub HandleSpaceKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            ' CallByName reads the sender's property named by StringTable.NameProperty at run
            ' time. This handler may be attached to several controls, but only the tBODM control
            ' triggers loading in mode 1.
            If CallByName(sender, StringTable.NameProperty, CallType.Get) = tBODM.Name Then
                SelectModeOne(sender, e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Totals are recalculated only when cbZA becomes checked. Unchecking it does nothing here.
    ''' </summary>
    Private Sub ApplyCheckedState(sender As Object, e As EventArgs)
        If cbZA.Checked Then
            RecalculateTotals()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the database records behind each grid row after two Yes/No confirmations. Answering
    ''' No to either skips the loop, so neither summary message appears.
    ''' </summary>
    Private Sub DeleteSelectedRecords(sender As Object, e As EventArgs)
        Dim i As Integer = 0
        Dim sCount = 0
        Dim index As Integer
        Dim rowid As Integer
        Dim msStr As String = StringTable.EmptyText
        If MsgBox(StringTable.GetString4027, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If MsgBox(StringTable.GetString4028, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For i = 0 To dgvMeas.RowCount - 1
                    Try
                        ' The row's key is read from one column. It is used for the row-id lookup
                        ' and for both final deletions.
                        index = dgvMeas.Item(StringTable.GetText3667, i).Value
                        Try
                            ' Rows whose Val of this column is nonzero are skipped, and their
                            ' 1-based row numbers are collected. Example: skipping grid rows 1 and
                            ' 4 gives "2", then the separator, then "5". If reading the cell
                            ' throws, the row is not skipped.
                            If Val(dgvMeas.Item(StringTable.GetText3663, i).Value) <> 0 Then
                                If msStr = StringTable.EmptyText Then
                                    msStr &= (i + 1).ToString
                                Else
                                    msStr = msStr & StringTable.GetString1076 & (i + 1).ToString
                                End If
                                Continue For
                            End If
                        Catch ex As Exception

                        End Try
                        ' A rowid above zero controls an extra cleanup step. When RecordCount2 is
                        ' 1, two queries run; otherwise one query runs.
                        rowid = myGTOOL.MDBTool.GetValue(DataHelpers.Db.connectionString, StringTable.GetText3676 & Me.CustomerName & StringTable.GetText3677 & index, False)
                        If rowid > 0 Then
                            If Me.RecordCount2 = 1 Then
                                myGTOOL.MDBTool.DBQuery(DataHelpers.Db.connectionString, StringTable.GetText3678 & rowid, True)
                                myGTOOL.MDBTool.DBQuery(DataHelpers.Db.connectionString, StringTable.GetText3679 & rowid, False)
                            Else
                                myGTOOL.MDBTool.DBQuery(DataHelpers.Db.connectionString, StringTable.GetText3681 & rowid, False)
                            End If
                        End If
                        ' Two deletions keyed by BatchCode and CustomerName run for each row that
                        ' was not skipped. sCount increases only if every query in the row
                        ' succeeded without an exception.
                        myGTOOL.MDBTool.DBQuery(DataHelpers.Db.connectionString, StringTable.GetText3687 & Me.BatchCode & StringTable.GetText3688 & index, True)
                        myGTOOL.MDBTool.DBQuery(DataHelpers.Db.connectionString, StringTable.GetText3687 & Me.CustomerName & StringTable.GetText3677 & index, True)
                        sCount += 1
                    Catch ex As Exception
                    End Try
                Next
            End If
        End If
        ' One message reports the number of rows processed and another lists the skipped row
        ' numbers. Each appears only when it has content.
        If sCount > 0 Then
            RefreshGridData()
            MsgBox(StringTable.LazyString2211 & sCount & StringTable.GetString4029, MsgBoxStyle.Information)
        End If
        If msStr <> StringTable.EmptyText Then
            MsgBox(StringTable.LazyString2211 & msStr & StringTable.GetString4030, MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' When the grid is sorted by one of three display columns, it re-sorts by that column's paired
    ''' data column and sets the glyph on the display column. _isBusy True sorts descending and sets
    ''' it False, and False does the reverse. The flag is shared, so the direction alternates across
    ''' all three pairs.
    ''' </summary>
    Private Sub SortByHeaderColumn(sender As Object, e As EventArgs)
        If dgvMeas.SortedColumn.Name = StringTable.GetString3870 Then
            Dim order = dgvMeas.SortOrder
            If _isBusy = True Then
                dgvMeas.Sort(dgvMeas.Columns(StringTable.GetString3830), ListSortDirection.Descending)
                dgvMeas.Columns(StringTable.GetString3870).HeaderCell.SortGlyphDirection = SortOrder.Descending
                _isBusy = False
            Else
                dgvMeas.Sort(dgvMeas.Columns(StringTable.GetString3830), ListSortDirection.Ascending)
                dgvMeas.Columns(StringTable.GetString3870).HeaderCell.SortGlyphDirection = SortOrder.Ascending
                _isBusy = True
            End If
        End If
        If dgvMeas.SortedColumn.Name = StringTable.GetString3875 Then
            Dim order = dgvMeas.SortOrder
            If _isBusy = True Then
                dgvMeas.Sort(dgvMeas.Columns(StringTable.GetString3827), ListSortDirection.Descending)
                dgvMeas.Columns(StringTable.GetString3875).HeaderCell.SortGlyphDirection = SortOrder.Descending
                _isBusy = False
            Else
                dgvMeas.Sort(dgvMeas.Columns(StringTable.GetString3827), ListSortDirection.Ascending)
                dgvMeas.Columns(StringTable.GetString3875).HeaderCell.SortGlyphDirection = SortOrder.Ascending
                _isBusy = True
            End If
        End If
        If dgvMeas.SortedColumn.Name = StringTable.GetString3891 Then
            Dim order = dgvMeas.SortOrder
            If _isBusy = True Then
                dgvMeas.Sort(dgvMeas.Columns(StringTable.GetString3889), ListSortDirection.Descending)
                dgvMeas.Columns(StringTable.GetString3891).HeaderCell.SortGlyphDirection = SortOrder.Descending
                _isBusy = False
            Else
                dgvMeas.Sort(dgvMeas.Columns(StringTable.GetString3889), ListSortDirection.Ascending)
                dgvMeas.Columns(StringTable.GetString3891).HeaderCell.SortGlyphDirection = SortOrder.Ascending
                _isBusy = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Colours each row through ColorRow unless the form is editing. When RecordCount2 is 1, a cell
    ''' is also tinted LightSteelBlue if another cell's trimmed uppercase text matches either of two
    ''' values.
    ''' </summary>
    Public Sub HighlightSpecialRows()
        Try
            For ii2 = 0 To Me.dgvMeas.RowCount - 1
                If Me.IsEditing = False Then
                    ColorRow(ii2)
                End If
                If Me.RecordCount2 = 1 Then
                    ' A Nothing cell value makes ToString throw. The inner Catch then skips only
                    ' that row's tint and does not stop the loop.
                    Try
                        If dgvMeas.Rows(ii2).Cells(StringTable.DecodedText3245).Value.ToString.ToUpper.Trim = StringTable.GetString1018 Or dgvMeas.Rows(ii2).Cells(StringTable.DecodedText3245).Value.ToString.ToUpper.Trim = StringTable.DecodedText3196 Then
                            dgvMeas.Rows(ii2).Cells(StringTable.GetString3829).Style.BackColor = Color.LightSteelBlue
                        End If
                    Catch ex As Exception

                    End Try
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' cbFT toggles one set of input controls and swaps which of btnQA or pnlOtherODM is shown.
    ''' </summary>
    Private Sub UpdateInputState(sender As Object, e As EventArgs)
        If cbFT.Checked Then
            btnFJCLCX.Enabled = True
            cbO2.Enabled = True
            cbOTT.Enabled = True
            tBOther.Enabled = True
            btnQA.Enabled = True
            pnlOtherODM.Visible = False
            btnQA.Visible = True
            btnQA.BringToFront()
        Else
            btnFJCLCX.Enabled = False
            cbO2.Enabled = False
            cbOTT.Enabled = False
            tBOther.Enabled = False
            btnQA.Enabled = False
            btnQA.Visible = False
            pnlOtherODM.Visible = True
            pnlOtherODM.BringToFront()
        End If
        ' This block runs after the cbFT block and can override it. At level 9 with a product id,
        ' tBOther is forced to PresetText and locked. Otherwise tBOther is re-enabled, even when
        ' cbFT is unchecked.
        If _accessLevel = 9 And tBPdtid.Text <> StringTable.EmptyText Then
            tBOther.Text = StringTable.PresetText
            tBOther.Enabled = False
        Else
            tBOther.Enabled = True
        End If
        If _accessLevel = 9 Then
            cbFT.Enabled = False
        End If
        ' UpdateControlStates runs last so it sees the states set above.
        UpdateControlStates(sender, e)
    End Sub
    ''' <summary>
    ''' Acts only while gbWH is visible. It sets the button caption from rbIM and clears the three
    ''' secondary width, height and depth fields.
    ''' </summary>
    Private Sub ResetSearchFields(sender As Object, e As EventArgs)
        If gbWH.Visible Then
            If rbIM.Checked Then
                btn2WHValue.Text = StringTable.AlternateText
            Else
                btn2WHValue.Text = StringTable.GetText3488
            End If
            tbW2.Text = StringTable.EmptyText
            tbH2.Text = StringTable.EmptyText
            tbZ2.Text = StringTable.EmptyText
        End If
    End Sub
    Private Sub UpdateCheckboxEnabled(sender As Object, e As EventArgs)
        If gbWH.Visible And rbWH.Checked Then
            RecalculateTotals()
        End If
    End Sub
    Private Sub HandleTotalsChanged(sender As Object, e As EventArgs)
        RecalculateTotals2()
    End Sub
    ''' <summary>
    ''' The four target fields are zeroed first. Integer 0 assigned to Text becomes "0". The fields
    ''' are filled from the phase inputs only for cbWhichOne index 2 with cbOper 1 to 3, where all
    ''' three cases copy the same fields. Every other combination leaves "0".
    ''' </summary>
    Private Sub RecalculateTotals2()
        tbT1.Text = 0
        tbT2.Text = 0
        tbB1.Text = 0
        tbB2.Text = 0
        If cbWhichOne.SelectedIndex = 2 Then
            Select Case cbOper.SelectedIndex
                Case 1
                    tbT1.Text = tbTargetPhaseOffset.Text
                    tbT2.Text = tbTargetPhaseWidth.Text
                    tbB1.Text = tbBottomPhaseOffset.Text
                    tbB2.Text = tbBTW.Text
                Case 2
                    tbT1.Text = tbTargetPhaseOffset.Text
                    tbT2.Text = tbTargetPhaseWidth.Text
                    tbB1.Text = tbBottomPhaseOffset.Text
                    tbB2.Text = tbBTW.Text
                Case 3
                    tbT1.Text = tbTargetPhaseOffset.Text
                    tbT2.Text = tbTargetPhaseWidth.Text
                    tbB1.Text = tbBottomPhaseOffset.Text
                    tbB2.Text = tbBTW.Text
            End Select
        End If
    End Sub
    ''' <summary>
    ''' With rbWH checked, cbZA decides whether the group boxes and the BTW field accept input, and
    ''' the phase offset, width and ME1 fields stay disabled. With rbWH unchecked, everything is
    ''' enabled and writable. Totals are recalculated only while gbWH is visible.
    ''' </summary>
    Private Sub UpdateFieldEnabledState(sender As Object, e As EventArgs)
        If gbWH.Visible Then
            If rbWH.Checked Then
                If cbZA.Checked Then
                    GroupBox2.Enabled = False
                    GroupBox22.Enabled = False
                    lblBTW.Enabled = False
                    tbBTW.Enabled = False
                    tbBTW.ReadOnly = True
                Else
                    GroupBox2.Enabled = True
                    GroupBox22.Enabled = True
                    lblBTW.Enabled = True
                    tbBTW.Enabled = True
                    tbBTW.ReadOnly = False
                End If
                lblTargetPhaseOffset.Enabled = False
                lblTargetPhaseWidth.Enabled = False
                lblBottomPhaseOffset.Enabled = False
                tbTargetPhaseOffset.Enabled = False
                tbBottomPhaseOffset.Enabled = False
                tbTargetPhaseWidth.Enabled = False
                tbME1.Enabled = False
            Else
                GroupBox2.Enabled = True
                GroupBox22.Enabled = True
                lblTargetPhaseOffset.Enabled = True
                tbTargetPhaseOffset.Enabled = True
                tbTargetPhaseOffset.ReadOnly = False
                lblTargetPhaseWidth.Enabled = True
                tbBottomPhaseOffset.Enabled = True
                tbBottomPhaseOffset.ReadOnly = False
                lblBottomPhaseOffset.Enabled = True
                tbTargetPhaseWidth.Enabled = True
                tbTargetPhaseWidth.ReadOnly = False
                lblBTW.Enabled = True
                tbBTW.Enabled = True
                tbBTW.ReadOnly = False
                tbME1.Enabled = True
                tbME1.ReadOnly = False
            End If
            RecalculateTotals()
        End If
    End Sub
    Private Sub UpdateDetailFieldState(sender As Object, e As EventArgs)
        If pnlEntry.Visible Then
            ' tbTA can be typed into only for tax type index 3. Every other index computes it in
            ' RecalculateAmounts.
            If cbTaxType.SelectedIndex = 3 Then
                tbTA.Enabled = True
                tbTA.ReadOnly = False
            Else
                tbTA.Enabled = False
                tbTA.ReadOnly = True
            End If
            RecalculateAmounts()
        End If
    End Sub
    ''' <summary>
    ''' Each step writes tbDID.Text and the next step reads tbDID.Value, so Value must follow Text.
    ''' Example: a database amount of 100 plus an add value of 5 gives 105. With index 3 and tbTA at
    ''' 7, the result is GetRoundedVal(105, 2, 1) + 7.
    ''' </summary>
    Private Sub RecalculateAmounts()
        ' The base amount is read from the database by BatchCode and the current _recordId. This
        ' runs on every call, so manual edits to tbDID are replaced.
        tbDID.Text = myGTOOL.MDBTool.GetValue(DataHelpers.Db.connectionString, StringTable.GetString3964 & Me.BatchCode & StringTable.GetString3864 & Me._recordId, True)
        tbDID.Text = tbDID.Value + tbAddValue.Value
        If cbTaxType.SelectedIndex <> 3 Then
            ' For any index except 3, the tax is derived from the subtotal by RoundFraction using
            ' the tax-type index. Index 3 keeps the user's value.
            tbTA.Text = DataHelpers.RoundFraction(tbDID.Value, cbTaxType.SelectedIndex)
        End If
        tbDID.Text = CDbl(myGTOOL.NumTool.GetRoundedVal(tbDID.Value, 2, 1)) + tbTA.Value
    End Sub
    ''' <summary>
    ''' Editing an amount and leaving the field both rerun the full recalculation.
    ''' </summary>
    Private Sub HandleAmountEditChanged(sender As Object, e As EventArgs)
        RecalculateAmounts()
    End Sub

    Private Sub HandleAmountLeave(sender As Object, e As EventArgs)
        RecalculateAmounts()
    End Sub

    ''' <summary>
    ''' When filtering is on and the current row's key cell is non-empty, the four identity inputs
    ''' are locked. A missing current row throws, and the Catch leaves the previous states in place.
    ''' </summary>
    Public Sub UpdateRowEditState()
        Try
            If _filterEnabled Then
                If dgvMeas.CurrentRow.Cells(StringTable.GetText3665).Value.ToString.ToUpper.Trim <> StringTable.EmptyText Then
                    tBODM.Enabled = False
                    tBPdtid.Enabled = False
                    tBOtherODM.Enabled = False
                    cbOtherType.Enabled = False
                Else
                    tBODM.Enabled = True
                    tBPdtid.Enabled = True
                    tBOtherODM.Enabled = True
                    cbOtherType.Enabled = True
                End If
            Else
                tBODM.Enabled = True
                tBPdtid.Enabled = True
                tBOtherODM.Enabled = True
                cbOtherType.Enabled = True
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' When tBOther equals the DecodedText3105 value, cbTD is shown. At level 9 it is also checked
    ''' and locked, several inputs are hidden, and cbOTT is fixed at index 1.
    ''' </summary>
    Private Sub UpdateVisibilityByMode(sender As Object, e As EventArgs)
        If _accessLevel = 9 Then
            If tBOther.Text.Trim = StringTable.DecodedText3105 Then
                cbTD.Visible = True
                cbTD.Enabled = False
                cbTD.Checked = True
                tBPdtid.Visible = False
                cbChoType.Visible = False
                tBOtherODM.Visible = False
                chkOther.Visible = False
                ' UpdateRadioState reads cbTD.Visible and Checked, so it must come after those
                ' assignments. Here it disables gbMode and selects rbFR.
                UpdateRadioState(sender, e)
                cbOTT.SelectedIndex = 1
                cbOTT.Enabled = False
            Else
                cbTD.Visible = False
                tBPdtid.Visible = True
                cbChoType.Visible = True
                tBOtherODM.Visible = True
                chkOther.Visible = True
                cbOTT.Enabled = True
            End If
        Else
            If tBOther.Text.Trim = StringTable.DecodedText3105 Then
                cbTD.Visible = True
            Else
                cbTD.Visible = False
            End If
        End If
        Try
            ' The angle-mode selector appears, preset to index 1, only for cbWhichOne index 1 at
            ' access level 1 with tBOther at PresetText. In every other case it is reset to 0 and
            ' hidden.
            If cbWhichOne.SelectedIndex = 1 And _accessLevel = 1 Then
                If tBOther.Text = StringTable.PresetText Then
                    cmbAngleMode.Visible = True
                    lblAngleMode.Visible = True
                    cmbAngleMode.SelectedIndex = 1
                Else
                    cmbAngleMode.SelectedIndex = 0
                    cmbAngleMode.Visible = False
                    lblAngleMode.Visible = False
                End If
            Else
                cmbAngleMode.SelectedIndex = 0
                cmbAngleMode.Visible = False
                lblAngleMode.Visible = False
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' A visible cbTD locks the mode group and derives the radio choice from its check state.
    ''' Otherwise the group is unlocked and rbIM is selected.
    ''' </summary>
    Private Sub UpdateRadioState(sender As Object, e As EventArgs)
        If cbTD.Visible Then
            gbMode.Enabled = False
            If cbTD.Checked Then
                rbFR.Checked = True
            Else
                rbIM.Checked = True
            End If
        Else
            gbMode.Enabled = True
            rbIM.Checked = True
            rbFR.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Loads in mode 1. The Space key handler on tBODM also reaches this method.
    ''' </summary>
    Private Sub SelectModeOne(sender As Object, e As EventArgs)
        LoadData(1)
    End Sub

    Private Sub SelectModeTwo(sender As Object, e As EventArgs)
        LoadData(2)
    End Sub
End Class
End Namespace
