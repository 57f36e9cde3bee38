Imports Localization
Imports App.Forms
Imports mySWTOOL.melraRel

Namespace DataEntry
Partial Public Class LedgerForm
    Inherits Form

    Private Sub OnLaunchClick(ByVal sender As Object, ByVal e As EventArgs)
        ReportHelpers.ShowReportForm(CInt(ReportHelpers.Slot37), Me, True, False, False)
    End Sub

    Private Sub OnHelpCheckChanged(ByVal sender As Object, ByVal e As EventArgs)
        PanelLastAccount.Visible = False
        If CheckBoxUseLastAccount.Checked Then
            If ImportModule.RecordValues(CInt(ImportModule.LastAccountIndex)) > 0 Then
                AccountHelpBox.SetHelpValue(CInt(ImportModule.RecordValues(CInt(ImportModule.LastAccountIndex))))
                CType(AccountHelpBox, Control).Enabled = False
                PanelLastAccount.Visible = True
            End If
        Else
            CType(AccountHelpBox, TextBox).Text = StringTable.BlankText()
            CType(AccountHelpBox, Control).Enabled = True
        End If
    End Sub

    Private Sub OnOpenNewEntry(ByVal sender As Object, ByVal e As EventArgs)
        My.Forms.MainForm.OpenForEdit = False
        My.Forms.MainForm.OpenFromLedger = True
        My.Forms.MainForm.Show()
    End Sub

    Private Sub OnEditDetailsClick(ByVal sender As Object, ByVal e As EventArgs)
        If CType(AccountHelpBox, TextBox).Text.Trim() <> StringTable.BlankText() Then
            My.Forms.MainForm.OpenForEdit = False
            My.Forms.MainForm.OpenFromLedger = True
            My.Forms.MainForm.SelectedAccountId = CInt(AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1))
            My.Forms.MainForm.SelectedAccountKind = CInt(AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 2))
            My.Forms.MainForm.Show()
        Else
            MsgBox(StringTable.NothingSelectedMessage(), MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub OnOpenWithDefaultValue(ByVal sender As Object, ByVal e As EventArgs)
        My.Forms.MainForm.OpenForEdit = False
        My.Forms.MainForm.OpenFromLedger = True
        My.Forms.MainForm.SelectedAccountKind = CInt(IIf(LegacyValue = DebitMode, BalanceTools.Choice43, BalanceTools.Choice29))
        My.Forms.MainForm.Show()
    End Sub

    Private Sub OnEditHelpTextClick(ByVal sender As Object, ByVal e As EventArgs)
        If CType(PartyHelpBox, TextBox).Text.Trim() <> StringTable.BlankText() Then
            My.Forms.MainForm.OpenForEdit = False
            My.Forms.MainForm.OpenFromLedger = True
            My.Forms.MainForm.SelectedAccountId = CInt(PartyHelpBox.HelpValues(PartyHelpBox.HelpValues.Length - 1))
            My.Forms.MainForm.SelectedAccountKind = CInt(PartyHelpBox.HelpValues(PartyHelpBox.HelpValues.Length - 2))
            My.Forms.MainForm.Show()
        Else
            MsgBox(StringTable.NothingSelectedMessage(), MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub OnPadAndSaveClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim rowIndex As Integer = 0
        Dim paddedCode As String = StringTable.BlankText()
        If MsgBox(StringTable.StringAt20619() & ImportModule.RecordValues(CInt(ImportModule.CodeLengthIndex)) & StringTable.GetString8833(), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, StringTable.StringAt20620()) = MsgBoxResult.Yes Then
            For rowIndex = 0 To GridRows.RowCount - 1
                If Len(GridRows(ColumnCode.Name, rowIndex).Value) < ImportModule.RecordValues(CInt(ImportModule.CodeLengthIndex)) Then
                    paddedCode = DataHelpers.PadText(CStr(GridRows(ColumnCode.Name, rowIndex).Value), CInt(ImportModule.RecordValues(CInt(ImportModule.CodeLengthIndex))), "0"c)
                    DataHelpers.RunCommand(DataHelpers.Db.connectionString, CStr(StringTable.StringAt20621() & paddedCode & StringTable.CachedText1460() & GridRows(ColumnId.Name, rowIndex).Value), True, True, StringTable.BlankText())
                End If
            Next
            LoadRows()
        End If
    End Sub

    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As EventArgs)
        RecalculateTotals()
    End Sub

    Public Function RoundFraction(ByVal value As Double, Optional ByVal mode As Integer = 0) As Double
        Dim fraction As Double = value - Math.Floor(value)
        If fraction > 0 Then
            Select Case mode
                Case 0
                    If fraction >= 0.5 Then
                        fraction = 1 - fraction
                    Else
                        fraction = 0 - fraction
                    End If
                Case 1
                    fraction = 1 - fraction
                Case 2
                    fraction = 0 - fraction
                Case Else
                    fraction = 0
            End Select
        End If
        Return Math.Round(fraction, 2)
    End Function

    Private Sub OnLoadSelectedIndex(ByVal sender As Object, ByVal e As EventArgs)
        If Not _isBusy And CType(PartyHelpBox, TextBox).Text.Trim() <> StringTable.BlankText() Then
            Dim kindIndex As Integer = CInt(DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt20622() & PartyHelpBox.HelpValues(PartyHelpBox.HelpValues.Length - 1), False))
            If kindIndex = 4 Then
                ComboBoxPaymentType.SelectedIndex = 0
                ComboBoxStatus.SelectedIndex = 1
            Else
                Try
                    ComboBoxPaymentType.SelectedIndex = kindIndex
                Catch
                    ComboBoxPaymentType.SelectedIndex = 0
                End Try
            End If
        End If
    End Sub

    Private Sub OnSaveRecord(ByVal sender As Object, ByVal e As EventArgs)
        Dim entryId As Integer = 0
        Dim canInsert As Boolean = False
        Try
            If _isBusy Then
                entryId = CInt(DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt20623() & CStr(_currentRecordId), False))
                If entryId > 0 Then
                    Dim tableKind As String = CStr(IIf(DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt20624() & CStr(_currentRecordId), False) = 1, StringTable.FirstKindText(), StringTable.GetString8744()))
                    If DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.GetCachedString2889() & tableKind & StringTable.GetString1046() & CStr(entryId), False) > 0 Then
                        Dim firstAccount As Integer = CInt(DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.GetString8995() & tableKind & StringTable.GetString1046() & CStr(entryId), False))
                        Dim secondAccount As Integer = CInt(DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.GetString8996() & tableKind & StringTable.GetString1046() & CStr(entryId), False))
                        Dim amount As Double = CDbl(DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.GetString8997() & tableKind & StringTable.GetString1046() & CStr(entryId), False))
                        BalanceTools.WriteAmountLine(firstAccount, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice12), amount)
                        BalanceTools.WriteAmountLine(secondAccount, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice12), amount)
                        BalanceTools.WriteStatus(CInt(IIf(tableKind = StringTable.FirstKindText(), BalanceTools.Choice60, BalanceTools.Choice61)), entryId)
                        If CheckBoxDeleteOld.Checked Then
                            DataHelpers.RunCommand(DataHelpers.Db.connectionString, StringTable.GetText3687() & tableKind & StringTable.GetString1046() & CStr(entryId), True, True, StringTable.BlankText())
                            DataHelpers.RunCommand(DataHelpers.Db.connectionString, StringTable.StringAt20625() & CStr(_currentRecordId), True, True, StringTable.BlankText())
                            canInsert = True
                        End If
                    End If
                Else
                    canInsert = True
                End If
            Else
                canInsert = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        If CheckBoxCreateEntry.Checked Then
            If CType(CounterAccountHelpBox, TextBox).Text.Trim() <> StringTable.BlankText() And AmountBox.Value() > 0 And Not CheckBoxDeleteOld.Checked Then
                Dim accountId As Integer = CInt(CounterAccountHelpBox.HelpValues(CounterAccountHelpBox.HelpValues.Length - 1))
                If accountId > 0 Then
                    Dim paymentType As Integer = CInt(IIf(ComboBoxPaymentType.SelectedIndex = 1, 3, IIf(ComboBoxPaymentType.SelectedIndex = 2, 2, IIf(ComboBoxPaymentType.SelectedIndex = 3, 1, 0))))
                    If CheckBoxCheque.Checked Then
                        If canInsert Then
                            entryId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.FirstCounterQuery(), -1)
                            DataHelpers.RunCommand(DataHelpers.Db.connectionString, CStr(StringTable.GetString1075() & CStr(entryId) & StringTable.GetString1076() & CStr(accountId) & StringTable.GetString1076() & BalanceTools.Choice02 & StringTable.InsertTail()), False, True, StringTable.GetString1077() & CStr(entryId))
                            DataHelpers.RunCommand(DataHelpers.Db.connectionString, StringTable.GetString1084() & DateBox.SetDateInSaveFormat() & StringTable.GetString1085() & DateBox.SetDateInSaveFormat() & StringTable.StringAt20626() & CStr(entryId), False, True, StringTable.BlankText())
                        End If
                        DataHelpers.RunCommand(DataHelpers.Db.connectionString, CStr(StringTable.GetString9003() & CType(TextBoxDocumentNo, TextBox).Text.Replace("'", "''") & StringTable.GetString1087() & CStr(OffsetZ) & StringTable.GetString1088() & CStr(Mode) & StringTable.GetString1089() & CType(AccountHelpBox, TextBox).Text.Replace("'", "''") & StringTable.GetString1090() & IIf(Mode = BalanceTools.Choice38, StringTable.GetString847(), StringTable.GetString838()) & StringTable.GetString1094() & StringTable.GetString1142() & AmountBox.Value() & StringTable.GetString1092() & AmountBox.Value() & StringTable.GetString1076() & StringTable.GetString1095() & TextBoxChequeNo.Text.Trim().Replace("'", "''") & StringTable.GetString1096() & TextBoxBankName.Text.Trim().Replace("'", "''") & StringTable.RemarksFieldText() & CType(TextBoxRemarks, TextBox).Text.Trim().Replace("'", "''") & StringTable.GetString1094() & StringTable.GetString9004() & paymentType & StringTable.GetString1159() & ComboBoxBranch.SelectedIndex & StringTable.BlankText() & StringTable.GetString1100() & entryId), False, True, StringTable.BlankText())
                        DataHelpers.RunCommand(DataHelpers.Db.connectionString, StringTable.GetString1133() & CStr(ToolModule.GetMon(CType(DateBox, MaskedTextBox).Text, False)) & StringTable.GetString1100() & CStr(entryId), False, True, StringTable.BlankText())
                        BalanceTools.WriteAmountLine(OffsetZ, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), AmountBox.Value())
                        BalanceTools.WriteAmountLine(accountId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), AmountBox.Value())
                        Dim chequeRecord(9) As Object
                        chequeRecord(CInt(BalanceTools.AccountColumn)) = DateBox.SetDateInSaveFormat()
                        chequeRecord(CInt(BalanceTools.CategoryColumn)) = StringTable.BlankText()
                        chequeRecord(CInt(BalanceTools.Choice56)) = OffsetZ
                        chequeRecord(CInt(BalanceTools.AmountColumn)) = AmountBox.Value()
                        chequeRecord(CInt(BalanceTools.Choice55)) = CType(TextBoxDocumentNo, TextBox).Text.Trim()
                        chequeRecord(CInt(BalanceTools.Choice53)) = accountId
                        chequeRecord(CInt(BalanceTools.Choice57)) = CType(TextBoxRemarks, TextBox).Text.Trim()
                        chequeRecord(CInt(BalanceTools.Choice59)) = entryId
                        BalanceTools.WriteRecord(chequeRecord, False, CInt(BalanceTools.Choice60))
                    Else
                        If canInsert Then
                            entryId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.GetString1138(), -1)
                            DataHelpers.RunCommand(DataHelpers.Db.connectionString, CStr(StringTable.GetString1139() & CStr(entryId) & StringTable.GetString1076() & CStr(accountId) & StringTable.GetString1076() & BalanceTools.Choice02 & StringTable.InsertTail()), True, True, StringTable.GetString1077() & CStr(entryId))
                            DataHelpers.RunCommand(DataHelpers.Db.connectionString, StringTable.GetString1140() & DateBox.SetDateInSaveFormat() & StringTable.GetString1085() & DateBox.SetDateInSaveFormat() & StringTable.GetString1107() & CStr(entryId), True, True, StringTable.BlankText())
                        End If
                        DataHelpers.RunCommand(DataHelpers.Db.connectionString, CStr(StringTable.GetString9005() & CType(TextBoxDocumentNo, TextBox).Text.Replace("'", "''") & StringTable.GetString1087() & CStr(OffsetZ) & StringTable.GetString1088() & CStr(Mode) & StringTable.GetString1089() & CType(AccountHelpBox, TextBox).Text.Replace("'", "''") & StringTable.GetString1090() & IIf(Mode = BalanceTools.Choice38, StringTable.GetString847(), StringTable.GetString838()) & StringTable.GetString1094() & StringTable.GetString1142() & AmountBox.Value() & StringTable.GetString1092() & AmountBox.Value() & StringTable.GetString1076() & StringTable.GetString1097() & CType(TextBoxRemarks, TextBox).Text.Trim().Replace("'", "''") & StringTable.GetString1094() & StringTable.GetString9004() & paymentType & StringTable.GetString1159() & ComboBoxBranch.SelectedIndex & StringTable.BlankText() & StringTable.GetString1100() & entryId), True, True, StringTable.BlankText())
                        DataHelpers.RunCommand(DataHelpers.Db.connectionString, StringTable.GetString1143() & CStr(ToolModule.GetMon(CType(DateBox, MaskedTextBox).Text, False)) & StringTable.GetString1100() & CStr(entryId), False, True, StringTable.BlankText())
                        BalanceTools.WriteAmountLine(OffsetZ, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), AmountBox.Value())
                        BalanceTools.WriteAmountLine(accountId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), AmountBox.Value())
                        Dim cashRecord(9) As Object
                        cashRecord(CInt(BalanceTools.AccountColumn)) = DateBox.SetDateInSaveFormat()
                        cashRecord(CInt(BalanceTools.CategoryColumn)) = StringTable.BlankText()
                        cashRecord(CInt(BalanceTools.Choice56)) = OffsetZ
                        cashRecord(CInt(BalanceTools.AmountColumn)) = AmountBox.Value()
                        cashRecord(CInt(BalanceTools.Choice55)) = CType(TextBoxDocumentNo, TextBox).Text.Trim()
                        cashRecord(CInt(BalanceTools.Choice53)) = accountId
                        cashRecord(CInt(BalanceTools.Choice57)) = CType(TextBoxRemarks, TextBox).Text.Trim()
                        cashRecord(CInt(BalanceTools.Choice59)) = entryId
                        BalanceTools.WriteRecord(cashRecord, False, CInt(BalanceTools.Choice61))
                    End If
                    DataHelpers.RunCommand(DataHelpers.Db.connectionString, CStr(StringTable.StringAt20627() & CStr(entryId) & StringTable.GetString9012() & IIf(CheckBoxCheque.Checked, 1, 2) & StringTable.GetString1046() & _currentRecordId), False, True, StringTable.BlankText())
                End If
            End If
        End If
        OnRefreshLists(sender, e)
    End Sub

    Private Sub OnRefreshLists(ByVal sender As Object, ByVal e As EventArgs)
        LoadRows()
        ShowSearchMode()
    End Sub

    Private Sub OnUpdateCondition(ByVal sender As Object, ByVal e As EventArgs)
        CounterAccountHelpBox.DbCondition = CStr(StringTable.GetString1040() & IIf(CheckBoxAllAccounts.Checked, BalanceTools.Choice28, BalanceTools.Choice27))
        CType(CounterAccountHelpBox, TextBox).Text = StringTable.BlankText()
        LabelAccountCaption.Text = CStr(IIf(CheckBoxCheque.Checked, StringTable.StringAt6656(), StringTable.GetString8783()))
        LabelChequeNo.Visible = CheckBoxCheque.Checked
        LabelBankName.Visible = CheckBoxCheque.Checked
        TextBoxChequeNo.Visible = CheckBoxCheque.Checked
        TextBoxBankName.Visible = CheckBoxCheque.Checked
    End Sub

    Private Sub OnUpdateCheckStates(ByVal sender As Object, ByVal e As EventArgs)
        GroupBoxEntry.Enabled = CheckBoxCreateEntry.Checked
        If Not CheckBoxCreateEntry.Checked And _isBusy Then
            CheckBoxDeleteOld.Visible = CBool(IIf(DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.StringAt20623() & CStr(_currentRecordId), False) > 0, True, False))
        Else
            CheckBoxDeleteOld.Visible = False
        End If
    End Sub

    Private Sub OnKeyDownForward(ByVal sender As Object, ByVal e As KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub

    Private Sub OnSelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        _companyCode = StringTable.BlankText()
        If ComboBoxCompanyFilter.SelectedIndex > 0 Then
            If ComboBoxCompanyFilter.SelectedIndex = 13 Then
                _companyCode = StringTable.GetCachedString2830()
            ElseIf ComboBoxCompanyFilter.SelectedIndex = 14 Then
                _companyCode = StringTable.GetCachedString2831()
            ElseIf ComboBoxCompanyFilter.SelectedIndex = 15 Then
                _companyCode = StringTable.GetCachedString2832()
            ElseIf ComboBoxCompanyFilter.SelectedIndex = 16 Then
                _companyCode = StringTable.GetCachedString2833()
            Else
                _companyCode = CStr(StringTable.GetCachedString2838() & (ComboBoxCompanyFilter.SelectedIndex + IIf(ComboBoxCompanyFilter.SelectedIndex > 9, -9, 3)))
            End If
        End If
        LoadRows()
    End Sub

    Private Sub OnFilterChanged(ByVal sender As Object, ByVal e As EventArgs)
        If _currentDocNo.Trim() <> StringTable.BlankText() Then
            CType(FileHelpBox, Control).Enabled = CheckBoxFileFilter.Checked
            _filePath = StringTable.BlankText()
            If CheckBoxFileFilter.Checked And CType(FileHelpBox, TextBox).Text.Trim() <> StringTable.BlankText() Then
                _filePath = StringTable.GetString8788() & FileHelpBox.HelpValues(FileHelpBox.HelpValues.Length - 1)
            End If
            LoadRows()
        End If
    End Sub
End Class
End Namespace
