Imports Localization
Imports App.Forms
Imports App.Forms.DataHelpers
Imports DataEntry.ImportModule
Imports mySWTOOL.melraRel.ToolModule

Namespace App
Partial Public Class EntryForm
    Inherits Form

    Private Sub SaveClick(ByVal sender As Object, ByVal e As EventArgs)

        Dim SqlCnnObj As New OleDb.OleDbConnection

        Try
            WriteSummaryLog(sender, e)
            If GetTextBox01.Value() = Math.Round(GetTextBox01.Value(), 0) Then
                '不用處理
            Else
                If (MsgBox(StringTable.FractionWarningStart & GetTextBox01.Value() & StringTable.FractionWarningEnd, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = 7) Then
                    GetComboBox1.Focus()
                    Exit Sub
                End If
            End If
            If (RunCounter > 2021) Then
                SqlCnnObj = Db.connectionString
            Else
                SqlCnnObj = ArchiveDb.connectionString
            End If
            Dim STARTDT As String = ReadSrcDB(SqlCnnObj, StringTable.StartDateQuery, True)
            If (Val(GetDateBox1.SetDateInSaveFormat()) < Val(STARTDT)) Then
                MsgBox(StringTable.StartDateWarningStart & SetDateInShowFormat(STARTDT) & StringTable.StartDateWarningMiddle & Me.GetDateBox1.Text & StringTable.StartDateWarningEnd, MsgBoxStyle.Exclamation, StringTable.StartDateWarningTitle)
                GetDateBox1.Focus()
                Return
            End If
            '-----------------------------------------------------
            Dim pTRNID As Integer = 0
            Dim pTRNCOMLNO As String = StringTable.EmptyText
            Dim pSTAFF_NAME As String = ReadSrcDB(DataConnection.connectionString, StringTable.OwnerNameQuery & RecordValues(OwnerIdIndex), True)
            If (GetDateBox1.Text = StringTable.EmptyText) Or (GetDateBox1.Text = StringTable.CachedText1227) Then
                GetDateBox1.Text = mskEMP_CD.Text
            End If
            If (SavedRecordNumber = 0) Then
                Try
                    pTRNCOMLNO = (Val(ReadSrcDB(SqlCnnObj, StringTable.LastNumberQuery, True)) + 1)
                Catch
                    pTRNCOMLNO = Val(ReadSrcDB(SqlCnnObj, StringTable.LastNumberFallbackQuery, True)) + 1
                End Try

                If (RecordValues(NumberLengthIndex) > 0) Then
                    pTRNCOMLNO = strpad(pTRNCOMLNO, RecordValues(NumberLengthIndex), "0"c)
                End If
                pTRNID = ReadSrcDB(SqlCnnObj, StringTable.CachedText1269, -1)

                WriteDB(SqlCnnObj, StringTable.InsertHeaderStart & pTRNID & StringTable.GetString1076 & 1 & StringTable.InsertHeaderEnd, True, True, StringTable.GetString1077 & pTRNID)
                PendingCount += 1
            Else
                pTRNID = SavedRecordNumber
                pTRNCOMLNO = _userName
            End If
            '---以上 首次處理編號

            Dim RATE As Double = 0 '須防除以 0 的執行錯誤
            If (GetTextBox04.Value() > 0) Then
                RATE = GetTextBox03.Value() * 100 / GetTextBox04.Value()
            End If
            Dim TRNCAUSE As String = ReadSrcDB(DataConnection.connectionString, StringTable.CategoryQuery & CurrentCode, True)
            Dim TRNSTATUS As String = StringTable.EmptyText

            If ((SettingsStore(RoleKey) = StringTable.RoleValueFirst) Or (SettingsStore(RoleKey) = StringTable.GetString1018)) Then
                TRNSTATUS = StringTable.SpecialStatus
            Else
                TRNSTATUS = StringTable.NormalStatus
            End If
            WriteDB(SqlCnnObj, StringTable.HeaderPart01 & GetDateBox1.SetDateInSaveFormat() & StringTable.HeaderPart02 & pTRNCOMLNO & StringTable.HeaderPart03 & RecordValues(OwnerIdIndex).ToString() & StringTable.HeaderPart04 & CurrentCode & StringTable.HeaderPart05 & Replace(pSTAFF_NAME, "'", "''") & StringTable.HeaderPart06 & GetTextBox2.Text.Replace("'", "''") & StringTable.HeaderPart07 &
                Replace(ReadSrcDB(DataConnection.connectionString, StringTable.GetString1144 & CurrentCode, True), "'", "''") & StringTable.GetString1094 & StringTable.HeaderPart08 &
                Replace(ReadSrcDB(DataConnection.connectionString, StringTable.GetString1145 & CurrentCode, True), "'", "''") & StringTable.GetString1094 & StringTable.HeaderPart09 & Replace(TRNCAUSE, "'", "''") & StringTable.GetString1094 & StringTable.HeaderPart10 &
                IIf(TRNCAUSE.ToString.Trim.ToUpper = StringTable.MatchCategoryValue, 1, 2) & StringTable.HeaderPart11 &
                IIf(TRNCAUSE.ToString.Trim.ToUpper = StringTable.MatchCategoryValue, StringTable.CachedString552, StringTable.CachedString553) & StringTable.GetString1094 & StringTable.HeaderPart12 & TRNSTATUS & StringTable.HeaderPart13 &
                Forms2.MainForm.Current.StartDateBox.SetDateInSaveFormat() & StringTable.GetString1094 & StringTable.HeaderPart14 & StringTable.EmptyText & StringTable.HeaderPart15 &
                Forms2.MainForm.Current.ReportDateBox.SetDateInSaveFormat() & StringTable.GetString1094 & StringTable.HeaderPart16 &
                Forms2.MainForm.Current.EndDateBox.SetDateInSaveFormat() & StringTable.HeaderPart17 & StringTable.HeaderPart18 &
                GetDateBox1.SetDateInSaveFormat() & StringTable.HeaderPart19 & StringTable.HeaderPart20 & StringTable.HeaderPart21 & StringTable.HeaderPart22 & StringTable.HeaderPart23 & StringTable.HeaderPart24 & StringTable.HeaderPart25 &
                GetTextBox04.Value() & StringTable.HeaderPart26 & GetTextBox03.Value() & StringTable.HeaderPart27 & SixthTextBox.Value() & StringTable.HeaderPart28 & GetTextBox24.Value() & StringTable.HeaderPart29 & GetTextBox23.Value() & StringTable.GetString1076 & StringTable.HeaderPart30 & GetTextBox22.Value() & StringTable.HeaderPart31 & GetTextBox02.Value() & StringTable.GetString1092 & GetTextBox01.Value() & StringTable.HeaderPart32 & txtREMARK.Text.Trim().Replace("'", "''") & StringTable.GetString1059 & StringTable.GetString1100 & pTRNID,
                True, True, StringTable.EmptyText)

            Dim pDOCNO As String = StringTable.EmptyText
            Try
                Dim numberText As String = StringTable.EmptyText
                Try
                    numberText = RecordValues(PrefixIndex)
                    If (TargetObject(MonthFlagIndex) = 1) Then
                        numberText += TextFormatter.PadText(mySWTOOL.melraRel.ToolModule.GetMon(Me.GetDateBox1.Text, False), 2, "0"c)
                    End If
                    If (TargetObject(SeparatorFlagIndex) = 1) Then
                        numberText += StringTable.GetString1125
                    End If
                    numberText += pTRNCOMLNO
                    numberText += RecordValues(SuffixIndex)
                Catch
                    numberText = RecordValues(PrefixIndex) & pTRNCOMLNO & RecordValues(SuffixIndex)
                End Try
                pDOCNO = numberText
            Catch
            End Try
            WriteDB(SqlCnnObj, StringTable.NumberUpdateStart & pDOCNO.Trim() & StringTable.GetString1107 & pTRNID, False, True, StringTable.EmptyText)
            WriteDB(SqlCnnObj, StringTable.LocationUpdateStart & IIf(GetComboBox1.SelectedIndex = 0, 4, IIf(GetComboBox1.SelectedIndex = 1, 0, IIf(GetComboBox1.SelectedIndex = 2, 1, IIf(GetComboBox1.SelectedIndex = 3, 2, 3)))) & StringTable.GetString1100 & pTRNID, True, True, StringTable.EmptyText)
            WriteDB(SqlCnnObj, StringTable.PageUpdateStart & _pageIndex & StringTable.GetString1100 & pTRNID, True, True, StringTable.EmptyText)
            WriteDB(SqlCnnObj, StringTable.FlagUpdateStart & IIf(GetCheckBox1.Checked, 1, 0) & StringTable.GetString1100 & pTRNID, True, True, StringTable.EmptyText)

            WriteDB(SqlCnnObj, StringTable.DetailResetQuery & pTRNID, True, True, StringTable.EmptyText)
            Dim STAFF_POS As String
            Dim STAFF_ENDDT As String
            Dim STAFF_STARTDT As String
            STAFF_POS = ReadSrcDB(DataConnection.connectionString, StringTable.CachedText1527 & CurrentCode, False)
            STAFF_ENDDT = ReadSrcDB(DataConnection.connectionString, StringTable.DateFieldQuery & CurrentCode, False)
            STAFF_STARTDT = ReadSrcDB(DataConnection.connectionString, StringTable.DateFieldQuery & CurrentCode, False)
            If (STAFF_STARTDT <> StringTable.EmptyText) And (STAFF_STARTDT.Length = 8) Then
                If (Val(GetDateBox1.SetDateInSaveFormat()) < Val(STAFF_STARTDT)) Then
                    STAFF_POS = StringTable.EmptyText
                End If
            End If
            If (STAFF_ENDDT <> StringTable.EmptyText) And (STAFF_ENDDT.Length = 8) Then
                If (Val(GetDateBox1.SetDateInSaveFormat()) >= Val(STAFF_ENDDT)) Then
                    STAFF_POS = StringTable.EmptyText
                End If
            End If
            WriteDB(SqlCnnObj, StringTable.PositionUpdateStart & STAFF_POS.Trim() & StringTable.PositionUpdateMiddle & IIf(STAFF_POS.Trim() <> StringTable.EmptyText, StringTable.PositionSetValue, StringTable.PositionClearValue) & StringTable.GetString1107 & pTRNID, False, True, StringTable.EmptyText)
            WriteDB(SqlCnnObj, StringTable.MonthUpdateStart & mySWTOOL.melraRel.ToolModule.GetMon(Me.GetDateBox1.Text, False) & StringTable.MonthUpdateMiddle & BalanceTools.Choice35 & StringTable.MonthUpdateNext & BalanceTools.Choice29 & StringTable.GetString1100 & pTRNID, True, True, StringTable.EmptyText)
            WriteDB(Db.connectionString, StringTable.LinkInsertStart & pTRNID & StringTable.LinkInsertMiddle & pTRNCOMLNO & StringTable.GetString1107 & _pageIndex, True, True, StringTable.EmptyText)

            SavedRecordNumber = pTRNID
            _userName = pTRNCOMLNO

            If (RunCounter > 2018) Then
                If (Mode = BalanceTools.Choice33) Then
                    BalanceTools.WriteAmountLine(RecordValues(OwnerIdIndex), BalanceTools.Choice13, BalanceTools.Choice11, GetTextBox01.Value())
                    BalanceTools.WriteAmountLine(CurrentCode, BalanceTools.BackupPrefix, BalanceTools.Choice11, GetTextBox01.Value())
                Else
                    BalanceTools.WriteAmountLine(CurrentCode, BalanceTools.Choice13, BalanceTools.Choice11, GetTextBox01.Value())
                    BalanceTools.WriteAmountLine(RecordValues(OwnerIdIndex), BalanceTools.BackupPrefix, BalanceTools.Choice11, GetTextBox01.Value())
                End If
                Dim QPARAM As Object = Nothing
                QPARAM = New Object(9) {}
                QPARAM(BalanceTools.AccountColumn) = GetDateBox1.SetDateInSaveFormat()
                QPARAM(BalanceTools.CategoryColumn) = QPARAM(BalanceTools.AccountColumn)
                QPARAM(BalanceTools.Choice56) = CurrentCode
                QPARAM(BalanceTools.AmountColumn) = GetTextBox01.Value()
                QPARAM(BalanceTools.Choice55) = pTRNCOMLNO
                QPARAM(BalanceTools.Choice53) = RecordValues(OwnerIdIndex)
                QPARAM(BalanceTools.Choice57) = StringTable.EmptyText
                QPARAM(BalanceTools.Choice59) = pTRNID
                BalanceTools.WriteRecord(QPARAM, False, BalanceTools.Choice75)

            End If

            Dim TOT_PSVNUM1 As Double = GetTextBox03.Value()
            If ((PrimaryQuantityCount > 0) And (GetTextBox18.Value() > 0)) Then
                SaveLineItems(pTRNID, pTRNCOMLNO, PrimaryQuantityCount, GetHelpBox05.Text, GetTextBox18.Value(), GetTextBox30.Text, 1, (-1), TOT_PSVNUM1, SqlCnnObj)
                TOT_PSVNUM1 = 0
            End If
            If ((SecondaryQuantityCount > 0) And (GetTextBox15.Value() > 0)) Then
                SaveLineItems(pTRNID, pTRNCOMLNO, SecondaryQuantityCount, GetHelpBox04.Text, GetTextBox15.Value(), GetTextBox29.Text, 1, (-1), TOT_PSVNUM1, SqlCnnObj)
                TOT_PSVNUM1 = 0
            End If
            If ((TertiaryQuantityCount > 0) And (GetTextBox12.Value() > 0)) Then
                SaveLineItems(pTRNID, pTRNCOMLNO, TertiaryQuantityCount, GetHelpBox03.Text, GetTextBox12.Value(), GetTextBox28.Text, 1, (-1), TOT_PSVNUM1, SqlCnnObj)
                TOT_PSVNUM1 = 0
            End If
            If ((QuaternaryQuantityCount > 0) And (GetTextBox09.Value() > 0)) Then
                SaveLineItems(pTRNID, pTRNCOMLNO, QuaternaryQuantityCount, GetHelpBox02.Text, GetTextBox09.Value(), GetTextBox27.Text, 1, (-1), TOT_PSVNUM1, SqlCnnObj)
                TOT_PSVNUM1 = 0
            End If
            If ((FifthQuantityCount > 0) And (GetTextBox06.Value() > 0)) Then
                If (GetAuxTextbox.Value() > 0) Then
                    SaveLineItems(pTRNID, pTRNCOMLNO, FifthQuantityCount, GetHelpBox01.Text, GetTextBox06.Value(), GetTextBox26.Text, CDbl(GetAuxTextbox.Text), GetTextBox06.Value() / GetAuxTextbox.Value(), TOT_PSVNUM1, SqlCnnObj)
                Else
                    SaveLineItems(pTRNID, pTRNCOMLNO, FifthQuantityCount, GetHelpBox01.Text, GetTextBox06.Value(), GetTextBox26.Text, 1, (-1), TOT_PSVNUM1, SqlCnnObj)
                End If
                TOT_PSVNUM1 = 0
            End If

            If ((SixthQuantityCount > 0) And (EighthTextBox.Value() > 0)) Then
                SaveLineItems(pTRNID, pTRNCOMLNO, SixthQuantityCount, SecondHelpBox.Text, EighthTextBox.Value(), GetTextBox25.Text, 1, (-1), TOT_PSVNUM1, SqlCnnObj)
                TOT_PSVNUM1 = 0
            End If

            If ((SeventhQuantityCount > 0) And (get_FirstNameTextbox.Value() > 0)) Then
                SaveLineItems(pTRNID, pTRNCOMLNO, SeventhQuantityCount, get_HelpBox.Text, get_FirstNameTextbox.Value(), get_CodeTextbox.Text, CDbl(get_LastNameTextbox.Text), CDbl(get_MiddleNameTextbox.Text), TOT_PSVNUM1, SqlCnnObj)
                TOT_PSVNUM1 = 0
            End If

            '----------------------------------------------------
            MsgBox(StringTable.SavedMessageStart & pTRNCOMLNO & StringTable.SavedMessageEnd, MsgBoxStyle.Information)

            Me.TenthButton.Enabled = False
            Me.FourthButton.Enabled = False
            ConfirmSave(sender, e)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try
    End Sub
End Class
End Namespace
