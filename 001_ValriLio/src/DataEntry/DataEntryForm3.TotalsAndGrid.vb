' Recalculates the form's totals from the rows of KeyboardGrid and from five parallel sets of
' input boxes, and lets a single button close, cancel or save in turn. RecalculateTotals first
' sums seven grid columns into total boxes. It then derives per-block amounts from each block's
' base amount and rate, and adds those amounts onto the tax and grand totals. HandleButtonClick
' picks one action from which panel is visible. LoadSelectedRowDetails, run on each grid cell
' click, copies the current row into the edit boxes and, in two modes, unpacks a packed cell into
' EntryGrid.
Imports MyTools = mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm3
    Inherits Form

    Private Sub RecalculateTotals()
        ' Any exception is shown in a message box; boxes written before the failure keep their new values.
        Try
            ' The running sums start at zero. A cell whose value cannot convert to Double raises
            ' an exception, and the Catch reports it.
            Dim Nb, TotNb, MTVA19, MTVA07, MTPrix As Double
            Dim MTHT19, MTHT07 As Double
            Dim XTVAsDev(2) As Double
            Dim nModeTVA As Integer

            With KeyboardGrid
                For J As Integer = 0 To .RowCount - 1
                    ' Each column feeds its own local variable, and the names do not match.
                    ' TotalColumn feeds TotNb and StatusColumn feeds Nb, and so on, so follow the
                    ' code rather than the variable names when remapping.
                    TotNb = TotNb + .Item(TotalColumn.Name, J).Value
                    Nb = Nb + .Item(StatusColumn.Name, J).Value
                    MTVA19 = MTVA19 + .Item(TaxColumn.Name, J).Value
                    MTVA07 = MTVA07 + .Item(UnitColumn.Name, J).Value
                    MTHT19 = MTHT19 + .Item(RemarksColumn.Name, J).Value
                    MTHT07 = MTHT07 + .Item(DiscountColumn.Name, J).Value
                    MTPrix = MTPrix + .Item(BatchColumn.Name, J).Value
                Next
            End With
            CountTotalBox.Text = TotNb
            CountStatusBox.Text = Nb
            TaxTotalBox1.Text = MTVA19
            TaxTotalBox2.Text = MTVA07
            TaxTotalBox3.Text = MTHT19
            NetTotalBox.Text = MTHT07
            GrandTotalBox.Text = MTPrix

            ' Resetting the three result boxes before the test means a block whose condition fails
            ' leaves no amount from an earlier call. The same pattern repeats for all five blocks.
            EditBox16.Text = StringTable.StrZero()
            EditBox18.Text = StringTable.StrZero()
            EditBox17.Text = StringTable.StrZero()

            ' A block is computed only when its HelpBox text, trimmed, differs from StrZero and
            ' its base amount is non-zero. Both operands are evaluated because And does not
            ' short-circuit.
            If HelpBox05.Text.Trim() <> StringTable.StrZero() And EditBox23.Value() <> 0.0# Then
                nModeTVA = Me.TaxModeCombo1.SelectedIndex
                ' Maps the combo position to the mode passed to RoundFraction. Index -1 or 0 gives
                ' 3, and index k of 1 or more gives k-1, so index 2 gives 1.
                If nModeTVA <= 0 Then
                    nModeTVA = 3
                Else
                    nModeTVA = nModeTVA - 1
                End If

                ' Method index 2 puts the whole amount in the first box at the full rate. Any
                ' other index splits it equally over the other two boxes at half the rate. With
                ' base 1000 and rate 19 that is 190 in the first box, or 95 and 95 in the other
                ' two.
                If CalcMethodCombo.SelectedIndex = 2 Then
                    EditBox16.Text = Math.Round(EditBox23.Value() * EditBox03.Value() / 100.0#, 2)

                    ' The value from RoundFraction is added to the rounded amount rather than
                    ' assigned, so it acts as an adjustment on top of Math.Round.
                    XTVAsDev(0) = DataHelpers.RoundFraction(Me.EditBox16.Value(), nModeTVA)

                    EditBox16.Text = EditBox16.Value() + XTVAsDev(0)

                    EditBox18.Text = StringTable.StrZero()
                    EditBox17.Text = StringTable.StrZero()
                Else
                    EditBox16.Text = StringTable.StrZero()
                    EditBox18.Text = Math.Round(EditBox23.Value() * EditBox03.Value() / 200.0#, 2)
                    EditBox17.Text = Math.Round(EditBox23.Value() * EditBox03.Value() / 200.0#, 2)

                    ' Each half is adjusted separately from its own box value. Both halves start
                    ' from the same rounded figure, so they normally end up equal.
                    XTVAsDev(1) = DataHelpers.RoundFraction(Me.EditBox18.Value(), nModeTVA)
                    XTVAsDev(2) = DataHelpers.RoundFraction(Me.EditBox17.Value(), nModeTVA)

                    EditBox18.Text = EditBox18.Value() + XTVAsDev(1)
                    EditBox17.Text = EditBox17.Value() + XTVAsDev(2)
                End If
            End If

            EditBox13.Text = StringTable.StrZero()
            EditBox15.Text = StringTable.StrZero()
            EditBox14.Text = StringTable.StrZero()
            ' Same steps as the first block: HelpBox04 and EditBox22 gate it, TaxModeCombo2 sets
            ' the mode, and EditBox02 is the rate.
            If HelpBox04.Text.Trim() <> StringTable.StrZero() And EditBox22.Value() <> 0.0# Then
                nModeTVA = Me.TaxModeCombo2.SelectedIndex
                If nModeTVA <= 0 Then
                    nModeTVA = 3
                Else
                    nModeTVA = nModeTVA - 1
                End If

                If CalcMethodCombo.SelectedIndex = 2 Then
                    EditBox13.Text = Math.Round(EditBox22.Value() * EditBox02.Value() / 100.0#, 2)

                    ' XTVAsDev is shared by all five blocks. Every entry is written before it is
                    ' read within a block, so nothing carries over between blocks.
                    XTVAsDev(0) = DataHelpers.RoundFraction(Me.EditBox13.Value(), nModeTVA)

                    Me.EditBox13.Text = Me.EditBox13.Value() + XTVAsDev(0)

                    EditBox15.Text = StringTable.StrZero()
                    EditBox14.Text = StringTable.StrZero()
                Else
                    EditBox13.Text = StringTable.StrZero()
                    EditBox15.Text = Math.Round(EditBox22.Value() * EditBox02.Value() / 200.0#, 2)
                    EditBox14.Text = Math.Round(EditBox22.Value() * EditBox02.Value() / 200.0#, 2)

                    XTVAsDev(1) = DataHelpers.RoundFraction(Me.EditBox15.Value(), nModeTVA)
                    XTVAsDev(2) = DataHelpers.RoundFraction(Me.EditBox14.Value(), nModeTVA)

                    Me.EditBox15.Text = Me.EditBox15.Value() + XTVAsDev(1)
                    Me.EditBox14.Text = Me.EditBox14.Value() + XTVAsDev(2)
                End If
            End If

            EditBox10.Text = StringTable.StrZero()
            EditBox12.Text = StringTable.StrZero()
            EditBox11.Text = StringTable.StrZero()
            ' Third block: HelpBox03 and EditBox21 gate it, TaxModeCombo3 sets the mode, and
            ' RateInput3 is the rate.
            If HelpBox03.Text.Trim() <> StringTable.StrZero() And EditBox21.Value() <> 0.0# Then
                nModeTVA = TaxModeCombo3.SelectedIndex
                If nModeTVA <= 0 Then
                    nModeTVA = 3
                Else
                    nModeTVA = nModeTVA - 1
                End If

                If CalcMethodCombo.SelectedIndex = 2 Then
                    EditBox10.Text = Math.Round(EditBox21.Value() * RateInput3.Value() / 100.0#, 2)

                    XTVAsDev(0) = DataHelpers.RoundFraction(Me.EditBox10.Value(), nModeTVA)

                    Me.EditBox10.Text = Me.EditBox10.Value() + XTVAsDev(0)

                    EditBox12.Text = StringTable.StrZero()
                    EditBox11.Text = StringTable.StrZero()
                Else
                    EditBox10.Text = StringTable.StrZero()
                    EditBox12.Text = Math.Round(EditBox21.Value() * RateInput3.Value() / 200.0#, 2)
                    EditBox11.Text = Math.Round(EditBox21.Value() * RateInput3.Value() / 200.0#, 2)

                    XTVAsDev(1) = DataHelpers.RoundFraction(Me.EditBox12.Value(), nModeTVA)
                    XTVAsDev(2) = DataHelpers.RoundFraction(Me.EditBox11.Value(), nModeTVA)

                    Me.EditBox12.Text = Me.EditBox12.Value() + XTVAsDev(1)
                    Me.EditBox11.Text = Me.EditBox11.Value() + XTVAsDev(2)
                End If
            End If

            EditBox07.Text = StringTable.StrZero()
            EditBox09.Text = StringTable.StrZero()
            EditBox08.Text = StringTable.StrZero()
            ' Fourth block: HelpBox02 and EditBox20 gate it, TaxModeCombo4 sets the mode, and
            ' RateInput4 is the rate.
            If HelpBox02.Text.Trim() <> StringTable.StrZero() And EditBox20.Value() <> 0.0# Then
                nModeTVA = TaxModeCombo4.SelectedIndex
                If nModeTVA <= 0 Then
                    nModeTVA = 3
                Else
                    nModeTVA = nModeTVA - 1
                End If

                If CalcMethodCombo.SelectedIndex = 2 Then
                    EditBox07.Text = Math.Round(EditBox20.Value() * RateInput4.Value() / 100.0#, 2)

                    XTVAsDev(0) = DataHelpers.RoundFraction(Me.EditBox07.Value(), nModeTVA)

                    Me.EditBox07.Text = Me.EditBox07.Value() + XTVAsDev(0)

                    EditBox09.Text = StringTable.StrZero()
                    EditBox08.Text = StringTable.StrZero()
                Else
                    EditBox07.Text = StringTable.StrZero()
                    EditBox09.Text = Math.Round(EditBox20.Value() * RateInput4.Value() / 200.0#, 2)
                    EditBox08.Text = Math.Round(EditBox20.Value() * RateInput4.Value() / 200.0#, 2)

                    XTVAsDev(1) = DataHelpers.RoundFraction(Me.EditBox09.Value(), nModeTVA)
                    XTVAsDev(2) = DataHelpers.RoundFraction(Me.EditBox08.Value(), nModeTVA)

                    Me.EditBox09.Text = Me.EditBox09.Value() + XTVAsDev(1)
                    Me.EditBox08.Text = Me.EditBox08.Value() + XTVAsDev(2)
                End If
            End If

            EditBox04.Text = StringTable.StrZero()
            EditBox06.Text = StringTable.StrZero()
            EditBox05.Text = StringTable.StrZero()
            ' Fifth block: HelpBox01 and EditBox19 gate it, TaxModeCombo5 sets the mode, and
            ' RateInput5 is the rate.
            If HelpBox01.Text.Trim() <> StringTable.StrZero() And EditBox19.Value() <> 0.0# Then
                nModeTVA = TaxModeCombo5.SelectedIndex
                If nModeTVA <= 0 Then
                    nModeTVA = 3
                Else
                    nModeTVA = nModeTVA - 1
                End If

                If CalcMethodCombo.SelectedIndex = 2 Then
                    EditBox04.Text = Math.Round(EditBox19.Value() * RateInput5.Value() / 100.0#, 2)

                    XTVAsDev(0) = DataHelpers.RoundFraction(Me.EditBox04.Value(), nModeTVA)

                    Me.EditBox04.Text = Me.EditBox04.Value() + XTVAsDev(0)

                    EditBox06.Text = StringTable.StrZero()
                    EditBox05.Text = StringTable.StrZero()
                Else
                    EditBox04.Text = StringTable.StrZero()
                    EditBox06.Text = Math.Round(EditBox19.Value() * RateInput5.Value() / 200.0#, 2)
                    EditBox05.Text = Math.Round(EditBox19.Value() * RateInput5.Value() / 200.0#, 2)

                    XTVAsDev(1) = DataHelpers.RoundFraction(Me.EditBox06.Value(), nModeTVA)
                    XTVAsDev(2) = DataHelpers.RoundFraction(Me.EditBox05.Value(), nModeTVA)

                    Me.EditBox06.Text = Me.EditBox06.Value() + XTVAsDev(1)
                    Me.EditBox05.Text = Me.EditBox05.Value() + XTVAsDev(2)
                End If
            End If

            ' Each cumulative sum takes the same position from all five blocks. The first sum
            ' takes the full-rate boxes, and the other two take the two half-rate boxes.
            Dim CumTVA19DG1 As Double = EditBox16.Value() + EditBox13.Value() + EditBox10.Value() + EditBox07.Value() + EditBox04.Value()
            Dim CumTVA07DG2 As Double = EditBox18.Value() + EditBox15.Value() + EditBox12.Value() + EditBox09.Value() + EditBox06.Value()
            Dim CumTVASDev As Double = EditBox17.Value() + EditBox14.Value() + EditBox11.Value() + EditBox08.Value() + EditBox05.Value()

            ' EditBox24 holds the sum of the five base amounts, whether or not each block passed
            ' its gate.
            EditBox24.Text = EditBox23.Value() + EditBox22.Value() + EditBox21.Value() + EditBox20.Value() + EditBox19.Value()
            TaxTotalBox1.Text = TaxTotalBox1.Value() + CumTVA19DG1
            TaxTotalBox2.Text = TaxTotalBox2.Value() + CumTVA07DG2
            TaxTotalBox3.Text = TaxTotalBox3.Value() + CumTVASDev

            ' Example: grid batch sum 50, one block with base 1000 at rate 19 under method 2 and a
            ' zero adjustment, others zero. That gives 50 + 1000 + 190 = 1240.
            GrandTotalBox.Text = MTPrix + EditBox24.Value() + CumTVA19DG1 + CumTVA07DG2 + CumTVASDev
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Handles one visible layer per click, checked in a fixed priority order. The edit panel is
    ''' closed first, then the detail grid. Inside the work panel, the first visible sub-panel wins.
    ''' The form closes only when none of these apply.
    ''' </summary>
    Private Sub HandleButtonClick(sender As Object, e As EventArgs)

        If EditPanel.Visible Then
            CloseEditPanel(sender, e)

        ElseIf DetailPanelGrid.Visible Then
            CloseSecondaryPanel(sender, e)

        ElseIf Me.WorkPanel.Visible Then

            If ContentPanel3.Visible Then
                ToggleRowEditing(sender, e)

            ElseIf PanelFour.Visible Then
                HideSubPanel(sender, e)

            ElseIf PanelThree.Visible Then
                ShowEditPanel(sender, e)

            ElseIf ContentPanel1.Visible Then
                HideNotesPanel(sender, e)

            ElseIf SaveButton.Enabled Then
                ' Leaves edit mode. Add and Remove are enabled only when the grid has rows.
                ' TotalsButton is switched on here but never switched off.
                If Not (KeyboardGrid.Rows.Count > 0) Then
                    Me.AddButton.Enabled = False
                    Me.RemoveButton.Enabled = False
                Else
                    Me.TotalsButton.Enabled = True
                    Me.AddButton.Enabled = True
                    Me.RemoveButton.Enabled = True
                End If
                SaveButton.Enabled = False
                Me.BrowseButton.Enabled = True
                KeyboardGrid.Focus()
            ElseIf PanelTwo.Visible Then
                HideFilterPanel(sender, e)
            ElseIf MaxAmountPanel.Visible Then
                CloseMaxAmountPanel(sender, e)
            Else
                ' Reached when the work panel is open with nothing pending. Yes saves through
                ' SaveRecord; No discards through ResetState.
                Dim Reply As Boolean = True
                Reply = IIf(MsgBox(StringTable.LocalizedText7672(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
                If Reply Then
                    Call SaveRecord(sender, e)
                Else
                    ResetState()
                End If
            End If

        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Fills the edit controls from KeyboardGrid.CurrentRow in three independent Try blocks. A
    ''' failure, including a missing current row, stops only the rest of its own block. The first
    ''' two blocks fail silently.
    ''' </summary>
    Private Sub LoadSelectedRowDetails()
        Try
            PendingKey = KeyboardGrid.CurrentRow.Cells(CategoryColumn.Name).Value
            _currentLineId = KeyboardGrid.CurrentRow.Cells(LotColumn.Name).Value

            QuantityBox.Text = KeyboardGrid.CurrentRow.Cells(QuantityColumn.Name).Value
            PriceBox.Text = KeyboardGrid.CurrentRow.Cells(PriceColumn.Name).Value
            TotalBox.Text = KeyboardGrid.CurrentRow.Cells(TotalColumn.Name).Value
            DateBox.Text = KeyboardGrid.CurrentRow.Cells(DateColumn.Name).Value
            StatusBox.Text = KeyboardGrid.CurrentRow.Cells(StatusColumn.Name).Value
            TaxBox.Text = KeyboardGrid.CurrentRow.Cells(TaxColumn.Name).Value
            UnitBox.Text = KeyboardGrid.CurrentRow.Cells(UnitColumn.Name).Value
            RemarksBox.Text = KeyboardGrid.CurrentRow.Cells(RemarksColumn.Name).Value
            DiscountBox.Text = KeyboardGrid.CurrentRow.Cells(DiscountColumn.Name).Value
            BatchBox.Text = KeyboardGrid.CurrentRow.Cells(BatchColumn.Name).Value
            ' Reads one value over the shared connection. The command is LocalizedText7718
            ' followed by the line id as text.
            LineDescriptionBox.Text = DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.Connection, StringTable.LocalizedText7718() & CStr(_currentLineId), True)
            DateField.Text = KeyboardGrid.CurrentRow.Cells(ExpiryColumn.Name).Value
            TextboxFour.Text = KeyboardGrid.CurrentRow.Cells(SupplierColumn.Name).Value

        Catch
        End Try

        Try
            InputBox13.Text = KeyboardGrid.CurrentRow.Cells(BarcodeColumn.Name).Value
            InputBox12.Text = KeyboardGrid.CurrentRow.Cells(WeightColumn.Name).Value
            InputBox11.Text = KeyboardGrid.CurrentRow.Cells(VolumeColumn.Name).Value
            InputBox10.Text = KeyboardGrid.CurrentRow.Cells(ColorColumn.Name).Value
            InputBox5.Text = KeyboardGrid.CurrentRow.Cells(SizeColumn.Name).Value
            InputBox4.Text = KeyboardGrid.CurrentRow.Cells(ModelColumn.Name).Value
            InputBox3.Text = KeyboardGrid.CurrentRow.Cells(GradeColumn.Name).Value
            InputBox2.Text = KeyboardGrid.CurrentRow.Cells(ReferenceColumn.Name).Value
            InputBox9.Text = KeyboardGrid.CurrentRow.Cells(NoteColumn.Name).Value
            InputBox8.Text = KeyboardGrid.CurrentRow.Cells(CommentColumn.Name).Value
            InputBox7.Text = KeyboardGrid.CurrentRow.Cells(OwnerColumn.Name).Value
            InputBox6.Text = KeyboardGrid.CurrentRow.Cells(RegionColumn.Name).Value
            DateInput2.Text = KeyboardGrid.CurrentRow.Cells(ZoneColumn.Name).Value
            DateInput1.Text = KeyboardGrid.CurrentRow.Cells(SectionColumn.Name).Value

        Catch
        End Try

        ' Only AdjustmentMode and EditState rebuild EntryGrid. In other modes the grid and
        ' _pendingRows are left as they are.
        Try
            Dim MCaiss As Integer = CurrentMode

            Select Case MCaiss

                Case AdjustmentMode, EditState

                    EntryGrid.Rows.Clear()
                    ' Nothing is parsed, and UpdateGridButtons is not called, when the packed cell
                    ' is empty. EntryGrid has already been cleared either way.
                    If Len(KeyboardGrid.CurrentRow.Cells(RowColumn.Name).Value) > 0 Then

                        ' The cell packs several entries separated by GetString1076. Each entry
                        ' holds two parts separated by LazyString1978.
                        Dim MyDevisDep() As String = Split(KeyboardGrid.CurrentRow.Cells(RowColumn.Name).Value, StringTable.GetString1076())
                        Dim MyM() As String = Nothing
                        Dim MyIndicP As Integer = 0

                        For X As Integer = 0 To MyDevisDep.Length - 1

                            MyM = Split(MyDevisDep(X), StringTable.LazyString1978())
                            ' Entries are kept only when the first part is non-empty and Val of
                            ' the second is non-zero, so non-numeric amounts are skipped. An entry
                            ' without the inner separator has no MyM(1), and the resulting
                            ' exception is reported by the Catch. Rows added before it stay in the
                            ' grid.
                            If (Len(MyM(0)) > 0) And (Val(MyM(1)) <> 0.0#) Then

                                ' The kept pair is rejoined with the same inner separator, so
                                ' _pendingRows holds entries in the cell's own format.
                                _pendingRows.Add(MyM(0) & StringTable.LazyString1978() & MyM(1))

                                ' Because the grid was cleared and one row is appended per kept
                                ' entry, MyIndicP always equals the new row's index.
                                EntryGrid.Rows.Add(1)
                                EntryGrid.Item(StringTable.LazyString21449(), MyIndicP).Value = MyM(0)
                                ' The second column shows the first part passed through
                                ' SetDateInSaveFormat, next to the raw value in the first column.
                                EntryGrid.Item(StringTable.LazyString21450(), MyIndicP).Value = MyTools.ToolModule.SetDateInSaveFormat(MyM(0))
                                EntryGrid.Item(StringTable.LazyString21451(), MyIndicP).Value = MyM(1)

                                MyIndicP += 1
                            End If

                        Next

                        UpdateGridButtons()

                    End If

            End Select
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Any cell click reloads the detail controls for the grid's current row.
    ''' </summary>
    Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
        LoadSelectedRowDetails()
    End Sub
End Class
End Namespace
