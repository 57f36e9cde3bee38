' Saves the record being edited on this form by running a long series of database statements
' through DataHelpers.ExecuteNonQuery. Each statement is built from StringTable fragments, the
' table suffix in _filterText, values read from the form's controls, and, in most cases, the row
' key in _categoryIndex. SaveRecord can first ask the user to confirm. While _hasError is False it
' resolves _categoryIndex and runs a setup group. It then writes groups of fields chosen by the
' selected service, panel visibility, _isNewRecord, Mode and _editMode. Most groups sit in their
' own Try blocks with empty handlers, so one failing statement skips only the rest of its group
' and later groups still run.
Imports App.Forms
Imports Localization
Imports myGTOOL

Namespace App
    Partial Public Class ReportForm2
        Inherits Form

        ''' <summary>
        ''' Returns False only when the user answers No to the confirmation prompt, because Exit
        ''' Function returns the default value of the function's Boolean result. Every other path
        ''' ends at Return True, including a run where the outer handler caught and displayed an
        ''' error.
        ''' </summary>
        Public Function SaveRecord() As Boolean
            Dim RS As Boolean = True
            ' sqlstr is a shared buffer. Each group starts a fresh statement by assigning to it
            ' and then appends pieces with +=, so a group must assign before appending or it will
            ' carry text from the previous group.
            Dim sqlstr As String = StringTable.DefaultText()
            Try
                Try
                    ' The prompt appears only when both IsAlternate and IsMuted are True. It shows
                    ' the note, date and reference values so the user can check them before
                    ' anything is written.
                    If IsAlternate And IsMuted Then
                        '新資料時提示
                        If MsgBox(StringTable.CachedString5513() & NoteTextbox.Text.ToString & StringTable.CachedString5514() & DatePicker.Text.ToString & StringTable.GetText3702() & ReferenceTextbox.Text.ToString, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.GetText3703()) = MsgBoxResult.No Then
                            ' Returning here skips every database write, so a declined prompt
                            ' leaves the stored record untouched.
                            RS = False : Exit Function
                        End If
                        ' Clearing IsMuted after a Yes answer means a later call on the same form
                        ' will not ask again. Any exception raised by the prompt is swallowed by
                        ' the empty handler, and saving continues.
                        IsMuted = False
                    End If
                Catch
                End Try

                If Not _hasError Then
                    ' _categoryIndex is looked up from _filterText, with -1 passed as the third
                    ' argument. Every keyed statement below appends this value, so it must be set
                    ' before any of them run.
                    _categoryIndex = DataHelpers.LookupRecordKey(DataHelpers.Db.connectionString, _filterText, -1)
                    ' The first setup statement appends DataHelpers.CurrentClass next to the key.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetText3705() & _filterText & StringTable.GetText3706() & _categoryIndex & StringTable.GetString1076() & DataHelpers.CurrentClass & StringTable.ClosingText(), True, True, StringTable.DefaultText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5515() & _categoryIndex, False, True, StringTable.DefaultText())
                    ' Points the grid focus at the current row count, the index one past the last
                    ' existing row of dgProductInfo.
                    GridTool.DgRowFocusIndex = dgProductInfo.RowCount
                    ' For an existing record in Mode 1, two extra keyed statements run before the
                    ' new-or-existing branch below.
                    If Not _isNewRecord Then
                        If Mode = 1 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetText3707() & _categoryIndex, False, True, StringTable.DefaultText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5516() & _categoryIndex, False, True, StringTable.DefaultText())
                        End If
                    End If
                    Try
                        If _isNewRecord Then
                            ' For a new record, the Mode value is folded into the statement as 1
                            ' for Mode = 1 and 0 for any other Mode.
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5517() & IIf(Mode = 1, 1, 0) & StringTable.GetText3710() & _categoryIndex, False, True, StringTable.DefaultText())
                        Else
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetText3708() & _categoryIndex, False, True, StringTable.DefaultText())
                        End If
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetText3709() & DataHelpers.RunCounter & StringTable.GetText3710() & _categoryIndex, False, True, StringTable.DefaultText())
                        ' Mid takes characters 3 and 4 of the text form of RunCounter + 1. For
                        ' example, a RunCounter of 1234 gives 1235, and the fragment appended is
                        ' "35".
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetText3711() & DataHelpers.RunCounter & StringTable.CachedText1480() & Mid(DataHelpers.RunCounter + 1, 3, 2) & StringTable.GetText3712() & _categoryIndex, False, True, StringTable.DefaultText())
                    Catch
                    End Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetText3783() & DataHelpers.ParseCodeSegment(DatePicker.Text, False) & StringTable.GetText3753() & _categoryIndex, False, True, StringTable.DefaultText())
                    _hasError = True
                End If
                ' The service code is resolved from the buy-service index and a second argument
                ' that depends on whether FirstComboBox has index 1. The trimmed, upper-cased
                ' result drives the Select Case that follows.
                EighteenthLabel.Text = Me.ResolveServiceCode(cmbBuyService.SelectedIndex.ToString, IIf(FirstComboBox.SelectedIndex = 1, StringTable.GetString3807(), StringTable.CachedText1437()))
                Dim OldPcCase As String = StringTable.DefaultText()
                Select Case EighteenthLabel.Text.Trim.ToUpper
                    Case StringTable.CachedString5479() : OldPcCase = StringTable.LoanStatusText()
                    Case StringTable.CachedString5518() : OldPcCase = StringTable.DecodedText3103()
                    Case StringTable.CachedString5480() : OldPcCase = StringTable.GetCachedString2703()
                    Case StringTable.CachedString5481() : OldPcCase = StringTable.DecodedText3104()
                    Case StringTable.DecodedText3107() : OldPcCase = StringTable.DecodedText3107()
                    Case StringTable.CachedString5482() : OldPcCase = StringTable.DecodedText3106()
                    Case StringTable.DecodedText3108() : OldPcCase = StringTable.DecodedText3108()
                    Case StringTable.GetString3809() : OldPcCase = StringTable.GetString3809()
                    Case StringTable.DecodedText3105() : OldPcCase = StringTable.DecodedText3105()
                    Case StringTable.CachedString5483() : OldPcCase = StringTable.DecodedText3109()
                End Select
                If cmbBuyService.Text.Trim.ToUpper = StringTable.GetString3809() Or cmbBuyService.Text.Trim.ToUpper = StringTable.DecodedText3105() Then
                    txtMemo.Text = StringTable.DefaultText()
                    RemarkTextbox.Text = StringTable.DefaultText()
                    txtReceiveTel2.Text = StringTable.DefaultText()
                    ReferenceTextbox.Text = StringTable.DefaultText()
                End If
                If OldPcCase = StringTable.GetCachedString2703() Or OldPcCase = StringTable.DecodedText3104() Then
                    ReferenceTextbox.Text = StringTable.DefaultText()
                End If
                Try
                    sqlstr = StringTable.CachedText1268() & _filterText & StringTable.GetText3713()
                    ' Val returns 0 for blank or non-numeric leading text, so the date columns get
                    ' 0 in that case. For example, Val("12abc") is 12. IIf evaluates both arms, so
                    ' ToCompactDate is still called on text that Val treats as 0, and only its
                    ' result is discarded.
                    sqlstr += StringTable.CachedString5519() & NoteTextbox.Text & StringTable.CachedString5520() & IIf(Val(DatePicker.Text) = 0, 0, DateHelper.ToCompactDate(DatePicker.Text)) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5521() & txtBuyerName.Text & StringTable.CachedString5522() & IIf(Val(maskBuyerTel.Text) = 0, 0, DateHelper.ToCompactDate(maskBuyerTel.Text)) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5523() & txtReceiveName.Text & StringTable.CachedString5524() & IIf(Val(maskReceiveTel.Text) = 0, 0, DateHelper.ToCompactDate(maskReceiveTel.Text)) & StringTable.GetString1076()
                    ' The service is stored by its list index, not its display text.
                    sqlstr += StringTable.CachedString5525() & cmbBuyService.SelectedIndex & StringTable.CachedString5526()
                    sqlstr += StringTable.CachedString5527() & txtFixMachineSN.Text.Trim & StringTable.CachedString5528() & txtMachineComment.Text & StringTable.GetString1094()
                    ' The price goes into exactly one of up to four columns, chosen by the
                    ' upper-cased service text. If the text equals CachedString5482, the first
                    ' column gets PriceTextbox.Value and the next three get 0. The fourth column
                    ' gets the price only when the text matches none of the three named services
                    ' and also not CachedString5483, so for CachedString5483 all four columns
                    ' receive 0.
                    sqlstr += StringTable.CachedString5529() & IIf(cmbBuyService.Text.ToUpper = StringTable.CachedString5482(), PriceTextbox.Value, 0) & StringTable.CachedString5530() & IIf(cmbBuyService.Text.ToUpper = StringTable.DecodedText3107(), PriceTextbox.Value, 0) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5531() & IIf(cmbBuyService.Text.ToUpper = StringTable.DecodedText3108(), PriceTextbox.Value, 0) & StringTable.CachedString5532() & IIf(cmbBuyService.Text.ToUpper <> StringTable.DecodedText3107() And cmbBuyService.Text.ToUpper <> StringTable.DecodedText3108() And cmbBuyService.Text.ToUpper <> StringTable.CachedString5482() And cmbBuyService.Text.ToUpper <> StringTable.CachedString5483(), PriceTextbox.Value, 0) & StringTable.GetString1076()
                    ' The big-case checkbox is stored as 1 or 0, next to the case type text and
                    ' the OldPcCase value mapped above.
                    sqlstr += StringTable.CachedString5533() & cmbCaseType.Text & StringTable.CachedString5534() & OldPcCase & StringTable.GetText3734() & IIf(chkPcBigCase.Checked, 1, 0) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5535() & txtMemo.Text.Trim & StringTable.GetString1059()
                    sqlstr += StringTable.GetText3753() & _categoryIndex
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, True, True, StringTable.DefaultText())

                    If Mode = 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetText3783() & DataHelpers.ParseCodeSegment(DatePicker.Text, False) & StringTable.GetText3753() & _categoryIndex, True, True, StringTable.DefaultText())
                    Try
                        ' For the same two service texts that cleared the memo boxes above, one
                        ' extra keyed statement runs, guarded so that its failure does not stop
                        ' the rest.
                        If cmbBuyService.Text.Trim.ToUpper = StringTable.GetString3809() Or cmbBuyService.Text.Trim.ToUpper = StringTable.DecodedText3105() Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5536() & _categoryIndex, True, True, StringTable.DefaultText())
                        End If
                    Catch
                    End Try
                    ' This group runs when IsAlternate is True or FirstPanel is shown. It writes
                    ' the mapped selections of GetCombo4 and cmbBillType, plus FirstDate and its
                    ' compact form.
                    If IsAlternate Or FirstPanel.Visible Then
                        sqlstr = StringTable.CachedText1268() & _filterText & StringTable.GetText3748()
                        sqlstr += StringTable.GetText3754() & DataHelpers.MapColumnIndex(GetCombo4.SelectedIndex, StringTable.DefaultText()) & StringTable.GetString1076()
                        sqlstr += StringTable.GetText3755() & DataHelpers.MapColumnIndex(cmbBillType.SelectedIndex, StringTable.DefaultText()) & StringTable.GetString1076()
                        sqlstr += StringTable.CachedString5537() & FirstDate.Text & StringTable.GetString1094()
                        sqlstr += StringTable.GetText3751() & SeventeenthTextBox.Text & StringTable.GetText3752() & IIf(Val(FirstDate.Text) = 0, 0, DateHelper.ToCompactDate(FirstDate.Text))
                        sqlstr += StringTable.GetText3753() & _categoryIndex
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, True, True, StringTable.DefaultText())

                        Try
                            ' The year-based statement runs only when FirstDate holds a real date.
                            ' The Mid call then takes characters 3 and 4 of the following year.
                            ' For example, a pbackyear of 1998 gives 1999, and "99" is appended.
                            If FirstDate.IsBlankDate(StringTable.DefaultText(), False) = False Then
                                Dim pbackyear As Integer = DateTool.GetYear(FirstDate.Text, False)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5538() & pbackyear & StringTable.CachedString5539() & pbackyear & StringTable.CachedText1480() & Mid(pbackyear + 1, 3, 2) & StringTable.GetString3791() & _categoryIndex, True, True, StringTable.DefaultText())
                            End If
                        Catch
                        End Try
                        If DataHelpers.RunCounter >= 2023 Then
                            MDBTool.DBQuery(DataHelpers.Accessor.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5540() & Val(CodeTextbox.Text) & StringTable.CachedString5541() & Val(AmountTextbox.Text) & StringTable.CachedString5542() & Val(QuantityTextbox.Text) & StringTable.CachedString5543() & Val(txtRepairableNumber.Text) & StringTable.CachedString5544() & Val(PriceTextbox.Text) & StringTable.CachedString5545() & _categoryIndex, False)
                        End If
                    End If

                    ' dgindex is always 0 when it is embedded in the next statement.
                    Dim dgindex As Integer = 0
                    sqlstr = StringTable.DefaultText()
                    sqlstr += StringTable.CachedText1268() & _filterText & StringTable.GetText3713()
                    ' FirstPanel visibility is stored as 1 or 0. The FirstComboBox text is stored
                    ' through LookupCodeText rather than as typed.
                    sqlstr += StringTable.GetText3749() & IIf(FirstPanel.Visible, 1, 0) & StringTable.CachedString5546() & dgindex & StringTable.CachedString5547() & txtBuyNumber.Text & StringTable.GetString1094()
                    sqlstr += StringTable.CachedString5548() & SecondComboBox.Text.ToString & StringTable.CachedString5549() & LookupCodeText(FirstComboBox.Text, False) & StringTable.GetString1094()
                    sqlstr += StringTable.CachedString5550() & txtBarCode.Text & StringTable.CachedString5551() & txtLeaseCompany.Text & StringTable.GetString1094()
                    ' Stores 1 only when the second case type (SelectedIndex = 1) is chosen, and 0
                    ' otherwise.
                    sqlstr += StringTable.GetText3744() & IIf(cmbCaseType.SelectedIndex = 1, 1, 0)
                    sqlstr += StringTable.GetText3710() & _categoryIndex
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, True, True, StringTable.DefaultText())

                    sqlstr = StringTable.DefaultText()
                    sqlstr += StringTable.CachedText1268() & _filterText & StringTable.GetText3713()
                    sqlstr += StringTable.GetText3716() & IIf(Val(DatePicker.Text) = 0, 0, DatePicker.Text) & StringTable.CachedString5552() & IIf(Val(maskReceiveTel.Text) = 0, 0, maskReceiveTel.Text) & StringTable.GetString1094()
                    sqlstr += StringTable.CachedString5553() & IIf(Val(maskBuyerTel.Text) = 0, 0, maskBuyerTel.Text) & StringTable.GetString1059()
                    sqlstr += StringTable.GetText3710() & _categoryIndex
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, True, True, StringTable.DefaultText())

                    sqlstr = StringTable.CachedText1268() & _filterText & StringTable.GetText3713()
                    ' Loan takes priority over damage. If ckPcLoan is checked, the loan status is
                    ' stored even when ckPcDamage is also checked. With neither checked,
                    ' DefaultStatusText is stored.
                    sqlstr += StringTable.CachedString5554() & IIf(ckPcLoan.Checked, StringTable.LoanStatusText(), IIf(ckPcDamage.Checked, StringTable.GetCachedString2703(), StringTable.DefaultStatusText())) & StringTable.GetString1059()
                    sqlstr += StringTable.GetText3710() & _categoryIndex
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, True, True, StringTable.DefaultText())

                    Try
                        sqlstr = StringTable.CachedText1268() & _filterText & StringTable.CachedString5555() & cmbCarryerService.SelectedIndex & StringTable.GetText3710() & _categoryIndex
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, True, True, StringTable.DefaultText())
                    Catch
                    End Try
                Catch
                End Try

                ' This group and the next one each have their own handler, so a failure in one
                ' does not stop the other or the statements after them.
                Try
                    sqlstr = StringTable.DefaultText()
                    sqlstr += StringTable.CachedText1268() & _filterText & StringTable.GetText3713()
                    ' Numeric boxes pass through Val, so text such as "7kg" is stored as 7 and
                    ' blank text as 0. Free-text boxes are embedded as typed.
                    sqlstr += StringTable.GetString3999() & Val(SupplierTextbox.Text) & StringTable.CachedString5556() & ReferenceTextbox.Text & StringTable.GetString1094()
                    sqlstr += StringTable.CachedString5557() & RemarkTextbox.Text & StringTable.CachedString5558() & Val(txtReceiveTel2.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.GetText3726() & DateTextbox.Text & StringTable.CachedString5559() & txtReceiveMemo.Text & StringTable.GetString1094()
                    sqlstr += StringTable.CachedString5560() & Val(txtHandleProductNum.Text) & StringTable.CachedString5561() & txtHandleProductName.Text & StringTable.GetString1094()
                    sqlstr += StringTable.CachedString5562() & txtHandleProductSN.Text & StringTable.CachedString5563() & Val(txtHandleSunKu.Text)
                    sqlstr += StringTable.GetText3710() & _categoryIndex
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, True, True, StringTable.DefaultText())
                Catch
                End Try

                ' Every value in this long statement passes through Val, so a non-numeric box
                ' becomes 0 instead of breaking the statement text.
                Try
                    sqlstr = StringTable.DefaultText()
                    sqlstr += StringTable.CachedText1268() & _filterText & StringTable.GetText3713()
                    sqlstr += StringTable.CachedString5564() & Val(SeventeenthLabel.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5565() & Val(PriceTextbox.Text) & StringTable.CachedString5566() & Val(DiscountTextbox.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5428() & Val(SupplierCodeTextbox.Text) & StringTable.CachedString5567() & Val(CodeTextbox.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5568() & Val(AmountTextbox.Text) & StringTable.CachedString5569() & Val(QuantityTextbox.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5570() & Val(txtRepairableNumber.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.GetText3775() & Val(txtOverEnableStartupCount.Text) & StringTable.GetText3776() & Val(txtOverEnableAppendant.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.GetText3777() & Val(txtOverEnableAverageCount.Text) & StringTable.GetText3778() & Val(txtOverEnableTotalCount.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5571() & Val(UnitTextbox.Text) & StringTable.CachedString5572() & Val(txtCusBasicAmount.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5573() & Val(txtCusSP245IBasicCount.Text) & StringTable.CachedString5574() & Val(txtCusSP245IBasicAmount.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5575() & Val(txtCusSP3B1BasicCount.Text) & StringTable.CachedString5576() & Val(CategoryTextbox.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5577() & Val(txtCusSP3B1AppendantCount.Text) & StringTable.CachedString5578() & Val(txtCusSP3B1AppendantAmount.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5579() & Val(txtCusBasic5120AppendantCount.Text) & StringTable.CachedString5580() & Val(txtCusBasic5120AppendantAmount.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5581() & Val(txtCusBasic5110AppendantCount.Text) & StringTable.CachedString5582() & Val(WeightTextbox.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5583() & Val(ReasonTextbox.Text) & StringTable.CachedString5584() & Val(SearchTextbox.Text)
                    sqlstr += StringTable.GetText3710() & _categoryIndex
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, True, True, StringTable.DefaultText())

                    sqlstr = StringTable.CachedText1268() & _filterText & StringTable.GetText3713()
                    sqlstr += StringTable.CachedString5585() & Val(txtSP7TechnicalNumber.Text) & StringTable.CachedString5586() & Val(txtSP7DeBugNumber.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5587() & Val(QuantityTextbox.Text) & StringTable.CachedString5588() & Val(AmountTextbox.Text) & StringTable.GetString1076()
                    sqlstr += StringTable.CachedString5589() & Val(CodeTextbox.Text) & StringTable.CachedString5590() & Val(txtRepairableNumber.Text)
                    sqlstr += StringTable.GetText3710() & _categoryIndex
                    ' Quantity, amount, code and repairable number are written a second time under
                    ' other fragments, next to the two SP7 counts.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, False, True, StringTable.DefaultText())

                    Try
                        sqlstr = StringTable.CachedText1268() & _filterText & StringTable.CachedString5555() & cmbCarryerService.SelectedIndex & StringTable.GetText3710() & _categoryIndex
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, True, True, StringTable.DefaultText())
                    Catch
                    End Try

                    Try
                        ' The carrier type index and the numeric carrier value are stored
                        ' together, in a statement guarded on its own.
                        sqlstr = StringTable.CachedText1268() & _filterText & StringTable.GetText3772() & cmbCarryerType.SelectedIndex & StringTable.GetText3773() & numCarryerLB.Value() & StringTable.GetText3710() & _categoryIndex
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, False, True, StringTable.DefaultText())
                    Catch
                    End Try
                    Try
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetText3774() & ReasonTextbox.Value() & StringTable.GetText3710() & _categoryIndex, False, True, StringTable.DefaultText())
                    Catch
                    End Try
                    Try
                        ' The buy-card checkbox is stored as one of two StringTable values rather
                        ' than as 1 or 0.
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5591() & IIf(chkBuyCard.Checked, StringTable.CachedText1437(), StringTable.UncheckedText()) & StringTable.GetText3757() & _categoryIndex, False, True, StringTable.DefaultText())
                    Catch
                    End Try
                    Try
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.PolicySerialText() & Me.txtPolicySaleSerialNumber.Text.Trim() & StringTable.GetText3757() & _categoryIndex, False, True, StringTable.DefaultText())
                    Catch
                    End Try
                Catch
                End Try
                ' These statements sit outside the grouped handlers, so an exception from any of
                ' them goes to the outer handler and skips everything after it.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5592() & _categoryIndex, False, True, StringTable.DefaultText())
                ' Only when RunCounter is at least 2021, the discount card number, the compact buy
                ' date, the buy date text and txtDay2 are written. If maskBuyDate is blank,
                ' DefaultText is written in place of its text.
                If DataHelpers.RunCounter >= 2021 Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetString3797() & txtDiscountCardNumber.Text & StringTable.GetString3798() & DateHelper.ToCompactDate(maskBuyDate.Text) & StringTable.GetString3799() & IIf(maskBuyDate.IsBlankDate(StringTable.DefaultText(), False), StringTable.DefaultText(), maskBuyDate.Text) & StringTable.GetString3800() & txtDay2.Text & StringTable.GetText3757() & _categoryIndex, False, True, StringTable.DefaultText())
                End If
                ' Only a new record gets the numeric value of GetCombo2 written here.
                If _isNewRecord Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetText3781() & Val(GetCombo2.Text) & StringTable.GetText3782() & _categoryIndex, True, True, StringTable.DefaultText())
                Try
                    ' The label for the GetCombo4 mapping is written together with the date
                    ' segment parsed from DatePicker.
                    sqlstr = StringTable.CachedText1268() & _filterText & StringTable.GetText3784() & AppUtils.GetLabel(DataHelpers.MapColumnIndex(GetCombo4.SelectedIndex, StringTable.DefaultText()), StringTable.DefaultText(), False, 0) & StringTable.CachedString5593() & DataHelpers.ParseCodeSegment(DatePicker.Text, False) & StringTable.GetText3710() & _categoryIndex
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, True, True, StringTable.DefaultText())
                Catch

                End Try
                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetText3783() & DataHelpers.MapColumnIndex(GetCombo4.SelectedIndex, StringTable.DefaultText()) & StringTable.GetText3753() & _categoryIndex, True, True, StringTable.DefaultText())
                Catch

                End Try

                Try
                    If _isNewRecord Then
                        ' For a new record, the damage checkbox or a SecondComboBox index of 4
                        ' picks the statement that carries the ckBuyCard flag. Any other selection
                        ' uses the fixed alternative statement.
                        If ckPcDamage.Checked Or SecondComboBox.SelectedIndex = 4 Then
                            sqlstr = StringTable.CachedText1268() & _filterText & StringTable.CachedString5594() & IIf(ckBuyCard.Checked, 1, 0) & StringTable.GetText3710() & _categoryIndex
                        Else
                            sqlstr = StringTable.CachedText1268() & _filterText & StringTable.CachedString5595() & _categoryIndex
                        End If
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, True, True, StringTable.DefaultText())

                    End If
                Catch

                End Try

                Try
                    If Not _isNewRecord Then
                        ' For an existing record, every occurrence of the GetString1059 fragment
                        ' in the trimmed selection code is replaced with CachedString5502 before
                        ' embedding. New records take the fixed statement instead.
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.SelectCodeText() & txtSelCode.Text.Trim.Replace(StringTable.GetString1059(), StringTable.CachedString5502()) & StringTable.GetText3757() & _categoryIndex, True, True, StringTable.DefaultText())
                    Else
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5596() & _categoryIndex, False, True, StringTable.DefaultText())
                    End If
                Catch

                End Try

                Try

                    ' The cmbPcAction4 mapping is written only for an existing record whose
                    ' _editMode is not 9. New records, and _editMode 9, get the fixed statement.
                    If _editMode <> 9 And Not _isNewRecord Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5597() & DataHelpers.MapColumnIndex(cmbPcAction4.SelectedIndex, StringTable.DefaultText()) & StringTable.GetText3710() & _categoryIndex, True, True, StringTable.DefaultText())
                    Else
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5598() & _categoryIndex, False, True, StringTable.DefaultText())
                    End If

                Catch

                End Try


                Try
                    ' Only when both _editMode and Mode are 1 is sqlstr rebuilt with the compact
                    ' and raw forms of GetSelectedDate, using 0 when Val gives 0.
                    If _editMode = 1 And Mode = 1 Then
                        sqlstr = StringTable.CachedText1268() & _filterText & StringTable.GetText3713()
                        sqlstr += StringTable.GetString3788() & IIf(Val(GetSelectedDate.Text) = 0, 0, DateHelper.ToCompactDate(GetSelectedDate.Text)) & StringTable.GetString1076()
                        sqlstr += StringTable.GetString3789() & IIf(Val(GetSelectedDate.Text) = 0, 0, GetSelectedDate.Text) & StringTable.GetString1059()
                        sqlstr += StringTable.GetText3753() & _categoryIndex
                    End If
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sqlstr, True, True, StringTable.DefaultText())

                Catch

                End Try

                ' ExecuteNonQuery's Boolean result is used as a condition here. The keyed
                ' follow-up statement runs only when this unkeyed statement, built from
                ' _filterText alone, reports True.
                If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString3793() & _filterText, False, True, StringTable.DefaultText()) Then

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetString3794() & _categoryIndex, False, True, StringTable.DefaultText())
                End If
                ' IsReady selects which of two fragments is stored for the record.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetString3795() & IIf(IsReady, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString3796() & _categoryIndex, False, True, StringTable.DefaultText())
            Catch
                ' Any exception that escapes the inner handlers is shown with its description and
                ' source. Execution then continues to Return True.
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try

            Return True
        End Function

    End Class
End Namespace
