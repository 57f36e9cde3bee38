Imports App.Forms
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Private Sub OnExportButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim entryId As Integer = 0
        Dim canWrite As Boolean = False

        Try
            If _editingExisting Then
                entryId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8993() & CurrentId, False)
                If entryId > 0 Then
                    Dim side As String
                    side = IIf(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8994() & CurrentId, False) = 1, StringTable.DebitSideText(), StringTable.GetString8744())

                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetCachedString2889() & side & StringTable.GetString1046() & entryId, False) > 0 Then
                        Dim firstId As Integer
                        Dim secondId As Integer
                        Dim amount As Double
                        firstId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8995() & side & StringTable.GetString1046() & entryId, False)
                        secondId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8996() & side & StringTable.GetString1046() & entryId, False)
                        amount = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8997() & side & StringTable.GetString1046() & entryId, False)

                        BalanceTools.WriteAmountLine(firstId, BalanceTools.BackupPrefix, BalanceTools.Choice12, amount)
                        BalanceTools.WriteAmountLine(secondId, BalanceTools.Choice13, BalanceTools.Choice12, amount)

                        BalanceTools.WriteStatus(IIf(side = StringTable.DebitSideText(), BalanceTools.Choice60, BalanceTools.Choice61), entryId)

                        If GetCheckBox2().Checked = True Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetText3687() & side & StringTable.GetString1046() & entryId, True, True, StringTable.EmptyText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                                StringTable.StringAt7274() & ParentId & StringTable.GetString8998() _
                                            & IIf(side = StringTable.DebitSideText(), 1, 2) & StringTable.GetString8999() & entryId _
                                            , True, True, StringTable.EmptyText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString9000() & CurrentId, True, True, StringTable.EmptyText())

                            canWrite = True
                        End If
                    End If

                Else
                    canWrite = True

                End If
            Else
                canWrite = True
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try


        If GetCheckBox1().Checked Then


            If DirectCast(GetHelpBox(), TextBox).Text.Trim <> StringTable.EmptyText() And
                GetTextBox12().Value > 0 And
                GetCheckBox2().Checked = False Then

                Dim helpValue As Integer
                helpValue = GetHelpBox().HelpValues(GetHelpBox().HelpValues.Length - 1)

                If helpValue > 0 Then
                    Dim kind As Integer
                    kind = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString9001() & RecordId, False)
                    Dim kindCode As Integer
                    kindCode = IIf(kind = 1, 3,
                                IIf(kind = 2, 2,
                                IIf(kind = 3, 1,
                                IIf(kind = 5, 4,
                                0))))

                    If GetRadioButton2().Checked Then
                        If canWrite Then

                            entryId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.NewRecordText(), -1)

                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                                                    StringTable.GetString1075() &
                                                        entryId & StringTable.GetString1076() &
                                                        helpValue & StringTable.GetString1076() & BalanceTools.Choice01 & StringTable.ClosingText(),
                                             False, True, StringTable.GetString1077() & entryId)

                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                                    StringTable.GetString1084() & Me.DatePicker1.SetDateInSaveFormat() &
                                    StringTable.GetString1085() & Me.DatePicker1.SetDateInSaveFormat() &
                                    StringTable.GetString9002() & Mid(DirectCast(Me.DatePicker1, MaskedTextBox).Text, 9, 2) & Mid(DirectCast(Me.DatePicker1, MaskedTextBox).Text, 4, 2) & Mid(DirectCast(Me.DatePicker1, MaskedTextBox).Text, 1, 2) &
                                    StringTable.GetString1107() & entryId,
                                False, True, StringTable.EmptyText())
                        End If

                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                        StringTable.GetString9003() & DirectCast(GetTextBox22(), TextBox).Text.Replace("'", "''") & StringTable.GetString1087() & RecordId & StringTable.GetString1088() & AltIndex & StringTable.GetString1089() & DirectCast(GetQuantityTextbox(), TextBox).Text.Replace("'", "''") & StringTable.GetString1090() &
                            IIf(AltIndex = BalanceTools.Choice38, StringTable.GetString847(), StringTable.GetString838()) &
                        StringTable.GetString1094() & StringTable.GetString1142() & GetTextBox12().Value & StringTable.GetString1092() & GetTextBox12().Value &
                            StringTable.GetString1076() & StringTable.GetString1095() & GetComboBox1().Text.Trim().Replace("'", "''") & StringTable.GetString1096() & GetComboBox2().Text.Trim().Replace("'", "''") & StringTable.RemarkFieldText() & DirectCast(GetTextBox32(), TextBox).Text.Trim().Replace("'", "''") &
                            StringTable.GetString1094() & StringTable.GetString9004() & kindCode & StringTable.GetString1159() & GetTypeComboBox().SelectedIndex - 1 & StringTable.EmptyText() & StringTable.GetString1100() & entryId,
                        False, True, StringTable.EmptyText())


                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                                    StringTable.LazyString1966() &
                                        IIf(GetTextBox12().Value >= Me.Textbox2.Value, StringTable.CachedText1208(), IIf(GetTextBox12().Value > 0, StringTable.CachedText1210(), StringTable.GetString1102())) &
                                        StringTable.LazyString1967() & (Me.Textbox2.Value - GetTextBox12().Value) &
                                        StringTable.GetString1046() & entryId,
                                    False, True, StringTable.EmptyText())

                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                                    StringTable.GetString1133() &
                                        mySWTOOL.melraRel.ToolModule.GetMon(DirectCast(Me.DatePicker1, MaskedTextBox).Text, False) & StringTable.GetString1100() & entryId,
                                    False, True, StringTable.EmptyText())


                        BalanceTools.WriteAmountLine(RecordId, BalanceTools.BackupPrefix, BalanceTools.Choice11, GetTextBox12().Value)
                        BalanceTools.WriteAmountLine(helpValue, BalanceTools.Choice13, BalanceTools.Choice11, GetTextBox12().Value)

                        Dim entryRow(9) As Object
                        entryRow(BalanceTools.AccountColumn) = Me.DatePicker1.SetDateInSaveFormat()
                        entryRow(BalanceTools.CategoryColumn) = StringTable.EmptyText()
                        entryRow(BalanceTools.Choice56) = helpValue
                        entryRow(BalanceTools.AmountColumn) = GetTextBox12().Value
                        entryRow(BalanceTools.Choice55) = DirectCast(GetTextBox22(), TextBox).Text.Trim
                        entryRow(BalanceTools.Choice53) = RecordId
                        entryRow(BalanceTools.Choice57) = DirectCast(GetTextBox32(), TextBox).Text.Trim
                        entryRow(BalanceTools.Choice59) = entryId

                        Call BalanceTools.WriteRecord(entryRow, False, BalanceTools.Choice60)

                    Else
                        If canWrite Then

                            entryId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                            StringTable.GetString1138(), -1)

                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                                            StringTable.GetString1139() & entryId & StringTable.GetString1076() & helpValue & StringTable.GetString1076() & BalanceTools.Choice01 & StringTable.ClosingText(),
                                            True, True, StringTable.GetString1077() & entryId)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                                            StringTable.GetString1140() & Me.DatePicker1.SetDateInSaveFormat() &
                                            StringTable.GetString1085() & Me.DatePicker1.SetDateInSaveFormat() _
                                            & StringTable.GetString1107() & entryId,
                                            True, True, StringTable.EmptyText())
                        End If


                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                            StringTable.GetString9005() &
                            DirectCast(GetTextBox22(), TextBox).Text.Replace("'", "''") &
                            StringTable.GetString1087() & RecordId & StringTable.GetString1088() & AltIndex & StringTable.GetString1089() &
                            DirectCast(GetQuantityTextbox(), TextBox).Text.Replace("'", "''") & StringTable.GetString1090() &
                            IIf(AltIndex = BalanceTools.Choice38, StringTable.GetString847(), StringTable.GetString838()) &
                            StringTable.GetString1094() & StringTable.GetString1142() & GetTextBox12().Value &
                            StringTable.GetString1092() & GetTextBox12().Value &
                            StringTable.GetString1076() & StringTable.GetString1097() &
                            DirectCast(GetTextBox32(), TextBox).Text.Trim().Replace("'", "''") &
                            StringTable.GetString1094() & StringTable.GetString9004() & kindCode &
                            StringTable.GetString1159() & GetTypeComboBox().SelectedIndex - 1 &
                            StringTable.EmptyText() &
                            StringTable.GetString1100() & entryId,
                            True, True, StringTable.EmptyText())

                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                                       StringTable.GetString1143() & mySWTOOL.melraRel.ToolModule.GetMon(DirectCast(Me.DatePicker1, MaskedTextBox).Text, False) & StringTable.GetString1100() & entryId,
                                    False, True, StringTable.EmptyText())

                        BalanceTools.WriteAmountLine(RecordId, BalanceTools.BackupPrefix, BalanceTools.Choice11, GetTextBox12().Value)
                        BalanceTools.WriteAmountLine(helpValue, BalanceTools.Choice13, BalanceTools.Choice11, GetTextBox12().Value)

                        Dim entryRow(9) As Object
                        entryRow(BalanceTools.AccountColumn) = Me.DatePicker1.SetDateInSaveFormat()
                        entryRow(BalanceTools.CategoryColumn) = StringTable.EmptyText()
                        entryRow(BalanceTools.Choice56) = helpValue
                        entryRow(BalanceTools.AmountColumn) = GetTextBox12().Value
                        entryRow(BalanceTools.Choice55) = DirectCast(GetTextBox22(), TextBox).Text.Trim
                        entryRow(BalanceTools.Choice53) = RecordId
                        entryRow(BalanceTools.Choice57) = DirectCast(GetTextBox32(), TextBox).Text.Trim
                        entryRow(BalanceTools.Choice59) = entryId

                        Call BalanceTools.WriteRecord(entryRow, False, BalanceTools.Choice61)
                    End If

                    CurrentId2 = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                            StringTable.GetString9006() &
                                CurrentId & StringTable.GetString9007() & IIf(GetRadioButton2().Checked, 1, 2) _
                                & StringTable.GetString9008() & entryId _
                                , False)


                    If CurrentId2 = 0 Then
                        CurrentId2 = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                                StringTable.LocalizedText7543(), -1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                                StringTable.LocalizedText7544() & CurrentId2 & StringTable.GetString1076() & ParentId & StringTable.GetString1076() & CurrentId & StringTable.GetString1076() & IIf(GetRadioButton2().Checked, 1, 2) & StringTable.GetString1076() & helpValue & StringTable.GetString1076() & entryId & StringTable.LocalizedText7546(),
                            False, True, StringTable.GetString1077() & CurrentId2)

                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.SummaryFieldText() & DirectCast(Me.Textbox1, TextBox).Text.Trim().Replace("'", "''") & StringTable.LocalizedText7552() & DirectCast(Me.DatePicker1, MaskedTextBox).Text & StringTable.GetString1107() & CurrentId2,
                            False, True, StringTable.EmptyText())
                    End If

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                            StringTable.LocalizedText7547() & DirectCast(GetReferenceTextbox(), TextBox).Text.Replace("'", "''") & StringTable.GetString1090() & IIf(AltIndex = BalanceTools.Choice38, StringTable.GetString847(), StringTable.GetString838()) _
                                    & StringTable.GetString9009() & Me.DatePicker1.SetDateInSaveFormat() & StringTable.LocalizedText7549() & GetTextBox12().Value _
                                    & StringTable.GetString1100() & CurrentId2 _
                                    , False, True, StringTable.EmptyText())

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                            StringTable.LocalizedText7540() &
                                IIf(GetTextBox12().Value >= Me.Textbox2.Value, _firstTypeValue, IIf(GetTextBox12().Value > 0, _partialValue, _currentUser)) &
                                StringTable.LocalizedText7541() & GetTextBox12().Value &
                                StringTable.GetString8755() & (Me.Textbox2.Value - GetTextBox12().Value) &
                                StringTable.GetString9010() &
                                IIf(GetTextBox12().Value >= Me.Textbox2.Value, StringTable.CachedText1208(), IIf(GetTextBox12().Value > 0, StringTable.CachedText1210(), StringTable.EmptyText())) &
                                StringTable.GetString1107() & CurrentId,
                            False, True, StringTable.EmptyText())

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                        StringTable.GetString9011() & entryId & StringTable.GetString9012() & IIf(GetRadioButton2().Checked, 1, 2) & StringTable.GetString1046() & CurrentId _
                        , False, True, StringTable.EmptyText())

                End If

            End If
        End If

        Call ResetFormState(sender, e)

    End Sub


    Private Sub RefreshConditionPanel(ByVal sender As Object, ByVal e As System.EventArgs)

        GetHelpBox().DbCondition = StringTable.GetString1040() & IIf(GetRadioButton1().Checked, BalanceTools.Choice28, BalanceTools.Choice27)

        DirectCast(GetHelpBox(), TextBox).Text = StringTable.EmptyText()
        GetLabel26().Text = IIf(GetRadioButton2().Checked, StringTable.StringAt6656(), StringTable.GetString8783())

        GetLabel32().Visible = GetRadioButton2().Checked
        GetLabel42().Visible = GetRadioButton2().Checked
        GetComboBox1().Visible = GetRadioButton2().Checked
        GetComboBox2().Visible = GetRadioButton2().Checked

    End Sub

    Private Sub ResetFormState(ByVal sender As Object, ByVal e As System.EventArgs)
        Call LoadGridRow(0, Nothing)

        CalculateTotals()
        UpdateControlStates()
        ResetForm()

    End Sub

    Private Sub LogKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Call DataHelpers.ExecuteNonQuery(sender, e.KeyCode)
    End Sub

    Private Sub UpdateVisibilityFromCount(ByVal sender As Object, ByVal e As System.EventArgs)
        If DateFilterMode > 0 Then
            Call RefreshGrid(Val(Me.GetComboBox4().Text))
            Me.Button2.Visible = IIf(Me.GetComboBox4().Text = DataHelpers.RunCounter, True, False)
            DirectCast(GetActionButton(), Control).Visible = IIf(Me.GetComboBox4().Text = DataHelpers.RunCounter, True, False)
        End If
    End Sub

    Private Sub OnSourcePathChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        GetSourceHelpBox().DbSourcePath = DataHelpers.PreviousBasePath & StringTable.GetString1043() & Val(GetComboBox3().Text)
        DirectCast(GetSourceHelpBox(), TextBox).Text = StringTable.EmptyText()

    End Sub

    Private Sub OnRefreshRequested(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculatePrices()
    End Sub

    Private Sub OnOpenHelpForm(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = True

        ReportHelpers.ShowReportForm(ReportHelpers.Slot36, Me, False, False, False)
    End Sub

    Private Sub OnShowEditPanel(ByVal sender As Object, ByVal e As System.EventArgs)

        LoadRecords3()

        DirectCast(Me.EntryPanel, Control).Enabled = False
        DirectCast(GetPanelGrid(), Control).Visible = True
        DirectCast(GetPanelGrid(), Control).BringToFront()
        GetGrid().Focus()


    End Sub

    Private Sub FilterRows(ByVal sender As Object, ByVal e As System.EventArgs)

        If Not IsNothing(GetHistoryGrid().CurrentCell) Then
            If GetDescriptionTextbox2().Text.Trim() <> StringTable.EmptyText() Then
                For rowIndex As Integer = 0 To GetHistoryGrid().RowCount - 1
                    Try
                        GetHistoryGrid().Rows(rowIndex).Visible = IIf(
                            GetHistoryGrid().Rows(rowIndex).Cells(GetHistoryGrid().CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(GetDescriptionTextbox2().Text.ToUpper) > -1,
                            True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox(StringTable.LazyString1993())
            End If
        End If
    End Sub


End Class
End Namespace
