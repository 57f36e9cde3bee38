Imports App.Forms2.MainForm
Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Private Function ComputeBalance(ByVal accountId As Integer) As Double
        Dim balance As Double = 0
        If GetHelpBox12.Text.Trim <> Localization.StringTable.DefaultText Then
            Dim rowIndex As Integer = 0
            balance = CDbl(GetHelpBox12.HelpValues(1))
            balance = balance - Val(Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetString8980 + CStr(accountId) & IIf(NextSequence > 0, Localization.StringTable.GetString8981 & NextSequence, Localization.StringTable.DefaultText), True))
            For rowIndex = 0 To GetGridView1.RowCount - 1
                If GetGridView1.Item(AccountIdColumn.Name, rowIndex).Value = accountId Then
                    balance = balance - GetGridView1.Item(AmountColumn.Name, rowIndex).Value
                End If
            Next rowIndex
        End If
        If _isAddingNew = False Then GetTextBox9.Text = balance
        Return balance
    End Function
    Private Sub RefreshAmounts(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetHelpBox12.Text.Trim <> Localization.StringTable.DefaultText Then
            Dim balance As Double = ComputeBalance(CInt(GetHelpBox12.HelpValues(GetHelpBox12.HelpValues.Length - 1)))
            GetLabel92.Text = Localization.StringTable.GetString8982 & balance
            If balance <= 0 Then
                MsgBox(Localization.StringTable.GetString8983, MsgBoxStyle.Information)
                GetTextBox9.Text = 0
                GetHelpBox12.Focus()
            End If
            Try
                GetTextBox112.Text = GetHelpBox12.HelpValues(2)
                GetTextBox102.Text = GetHelpBox12.HelpValues(3)
                GetTextBox8.Text = GetHelpBox12.HelpValues(4)
                GetTextBox7.Text = GetHelpBox12.HelpValues(5)
            Catch
            End Try
        End If
    End Sub


    Private Sub HandleShortcutKeys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F2 Then
            ResetEntryInputs(sender, e)
        ElseIf e.KeyCode = Keys.F3 Or e.KeyCode = Keys.Enter Then
            BeginEditEntry(sender, e)
        ElseIf e.KeyCode = Keys.F4 Then
            DeleteCurrentRow(sender, e)

        ElseIf e.KeyCode = Keys.F10 Then
            ToggleEditing(sender, e)
        End If
    End Sub
    Private Sub ToggleEditing(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetPanel2.Enabled Then
            ExitEditMode()
        Else
            If Textbox8.Value > 0 And GetTextBox5.Value = 0 Then
                If MsgBox(Localization.StringTable.GetString8984, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                    Textbox8.Text = GetTextBox5.Value
                End If
            Else
                Textbox8.Text = GetTextBox5.Value
            End If
            GetPanel1.Visible = False
            EntryPanel.Enabled = True
            If Textbox9.Enabled = True And Textbox9.Visible = True Then Textbox9.Focus() Else FallbackTextbox.Focus()
        End If
    End Sub
    Private Sub SaveRecord(ByVal sender As Object, ByVal e As System.EventArgs)

        If ItemHelpBox.Text.Trim <> Localization.StringTable.DefaultText Then
            Dim existingInfo As String = Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetString8985 & ItemHelpBox.HelpValues(ItemHelpBox.HelpValues.Length - 1), True)
            If MsgBox(IIf(existingInfo.Trim <> Localization.StringTable.DefaultText, Localization.StringTable.GetString8986 & existingInfo & Localization.StringTable.GetString8987, Localization.StringTable.DefaultText) & Localization.StringTable.GetString8988, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                If CurrentId = 0 Then
                    If IsDirty = False Then
                        CurrentId = Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.Db.connectionString, _documentCode, -1)
                        Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetText3705 & _documentCode & Localization.StringTable.StringAt7341 & CurrentId & Localization.StringTable.GetString1076 & _currentUser & Localization.StringTable.GetString1076 & _viewMode & Localization.StringTable.StringAt7342 & Textbox1.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1129, True, True, Localization.StringTable.GetString1077 & CurrentId)
                        Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.Db.connectionString, Localization.StringTable.CachedText1268 & _documentCode & Localization.StringTable.StringAt7343 & DatePicker1.SetDateInSaveFormat & Localization.StringTable.SqlPart18 & _comboIndex & Localization.StringTable.SqlPart19 & RecordId & Localization.StringTable.StringAt7345 & RemarksTextbox.Text.Replace("'", "''") & Localization.StringTable.SqlPart20 & GetQuantityTextbox.Text.Replace("'", "''") & Localization.StringTable.GetString1107 & CurrentId, False, True, Localization.StringTable.DefaultText)
                        IsDirty = True
                    End If
                End If


                Dim firstTax As Double
                Dim secondTax As Double
                Dim singleTax As Double
                Dim extraAmount As Double
                Dim firstRate As Double
                Dim secondRate As Double
                Dim singleRate As Double
                Dim extraPercent As Double
                Dim command = New OleDb.OleDbCommand(Localization.StringTable.GetString8989 & ItemHelpBox.HelpValues(ItemHelpBox.HelpValues.Length - 1), Forms.DataHelpers.Db.connectionString)
                Dim reader = command.ExecuteReader()
                While reader.Read = True
                    Try
                        If TaxTypeCombo.SelectedIndex = 2 Then
                            singleRate = reader.Item(Localization.StringTable.GetStringSlot2502)
                            singleTax = Math.Round((reader.Item(Localization.StringTable.GetStringSlot2463) * singleRate / 100), 2)
                            firstRate = 0
                            firstTax = 0
                            secondRate = 0
                            secondTax = 0
                        Else
                            singleRate = 0
                            singleTax = 0
                            firstRate = Math.Round(reader.Item(Localization.StringTable.GetStringSlot2502) / 2, 3)
                            firstTax = Math.Round(reader.Item(Localization.StringTable.GetStringSlot2463) * firstRate / 100, 2)
                            secondRate = Math.Round(reader.Item(Localization.StringTable.GetStringSlot2502) / 2, 3)
                            secondTax = Math.Round(reader.Item(Localization.StringTable.GetStringSlot2463) * secondRate / 100, 2)
                        End If
                        extraAmount = reader.Item(Localization.StringTable.GetStringSlot2476)
                        extraPercent = 0
                        If reader.Item(Localization.StringTable.GetStringSlot2463) <> 0 Then extraPercent = Math.Round((extraAmount * 100) / reader.Item(Localization.StringTable.GetStringSlot2463), 2)
                        NextSequence = Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.Db.connectionString, Localization.StringTable.SqlPart01, -1)
                        Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.Db.connectionString, Localization.StringTable.SqlPart02 & NextSequence & Localization.StringTable.GetString1076 & _cycle & Localization.StringTable.GetString1076 & _endMonth & Localization.StringTable.GetString1076 & CurrentId & Localization.StringTable.SqlPart21, True, True, Localization.StringTable.GetString1077 & NextSequence)

                        Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.Db.connectionString, Localization.StringTable.SqlPart03 & DatePicker1.SetDateInSaveFormat & Localization.StringTable.SqlPart04 & Textbox1.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1087 & reader.Item(Localization.StringTable.LazyString2009) & Localization.StringTable.GetString8800 & Localization.StringTable.GetString8581 & reader.Item(Localization.StringTable.ColumnName01) & Localization.StringTable.SqlPart05 & reader.Item(Localization.StringTable.CachedText6064).ToString.Trim & Localization.StringTable.SqlPart06 & reader.Item(Localization.StringTable.ColumnName02).ToString & Localization.StringTable.GetString1094 & Localization.StringTable.LocalizedText7717 & reader.Item(Localization.StringTable.CachedText6071).ToString & Localization.StringTable.LocalizedText7719 & reader.Item(Localization.StringTable.GetStringSlot2502) & Localization.StringTable.GetString1076 & Localization.StringTable.SqlPart07 & reader.Item(Localization.StringTable.ColumnName03).ToString & Localization.StringTable.SqlPart08 & reader.Item(Localization.StringTable.GetString3955) & Localization.StringTable.SqlPart09 & reader.Item(Localization.StringTable.GetStringSlot2462) & Localization.StringTable.SqlPart10 & reader.Item(Localization.StringTable.GetStringSlot2463) & Localization.StringTable.GetString1076 & Localization.StringTable.GetString8802 & Localization.StringTable.GetString8591 & secondRate & Localization.StringTable.SqlPart11 & firstRate & Localization.StringTable.SqlPart12 & singleRate & Localization.StringTable.LocalizedText7722 & extraPercent & Localization.StringTable.GetString1076 & Localization.StringTable.SqlPart13 & secondTax & Localization.StringTable.SqlPart14 & firstTax & Localization.StringTable.SqlPart15 & singleTax & Localization.StringTable.LocalizedText7723 & extraAmount & Localization.StringTable.GetString8816 & reader.Item(Localization.StringTable.GetStringSlot2462) & Localization.StringTable.SqlPart16 & reader.Item(Localization.StringTable.GetStringSlot2463) & Localization.StringTable.SqlPart17 & (reader.Item(Localization.StringTable.GetStringSlot2463) + singleTax + firstTax + secondTax + extraAmount) & Localization.StringTable.GetString8821 & Localization.StringTable.GetString1100 & NextSequence, True, True, Localization.StringTable.DefaultText)
                        DataEntry.ImportModule.ApplyAdjustment(reader.Item(Localization.StringTable.GetStringSlot2440), reader.Item(Localization.StringTable.GetString8814), Forms.BalanceTools.Choice11, _endMonth, Nothing)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    End Try
                End While
                reader.Close()
                command.Dispose()
                LoadRecords()
                RecalculateTotals()
            End If
        End If

    End Sub

    Private Sub ShowRecordDetails(ByVal sender As Object, ByVal e As System.EventArgs)
        If ItemHelpBox.Text.Trim <> Localization.StringTable.DefaultText Then
            DetailsPanel.Visible = True
            DetailsTextbox.Text = Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetString8990 & ItemHelpBox.HelpValues(ItemHelpBox.HelpValues.Length - 1), True)
            DetailsDatePicker.SetDateInShowFormat(Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.Db.connectionString, Localization.StringTable.GetString8991 & ItemHelpBox.HelpValues(ItemHelpBox.HelpValues.Length - 1), True), False)
        End If
    End Sub
    Private Sub UpdateCountField(ByVal sender As Object, ByVal e As System.EventArgs)
        If ModeCombo.Text = Localization.StringTable.CachedText6198 Then
            NotesTextbox.Text = 1
        Else
            NotesTextbox.Text = GetTextBox17.Value
        End If
    End Sub
    Private Sub OpenSelectedRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not IsNothing(DataGrid1.CurrentRow) Then
            Try

                If Val(DataGrid1.CurrentRow.Cells(GetColumn32.Name).Value) > 0 Then
                    RecordDetailForm.EditMode = RecordDetailForm.ViewMode

                    RecordDetailForm.CodeTextbox.Text = DataGrid1.CurrentRow.Cells(GetTextColumn222.Name).Value
                    RecordDetailForm.EntryId = DataGrid1.CurrentRow.Cells(GetColumn32.Name).Value
                    RecordDetailForm.ParentId = Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.DataConnection.connectionString, Localization.StringTable.GetString8992 & DataGrid1.CurrentRow.Cells(GetColumn32.Name).Value, True)
                    RecordDetailForm.NameTextbox.Text = DataGrid1.CurrentRow.Cells(GetTextColumn222.Name).Value.ToString.Trim


                    RecordDetailForm.Show()
                    RecordDetailForm.LoadEntry(sender, e)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub
    Private Sub OpenSettingsForm(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsNothing(DataGrid1.CurrentRow) Then Exit Sub
        Forms.DataHelpers.RefreshOnClose = False
        SettingsForm.AllowEdit = False
        Select Case CurrentMode
            Case AdminRole
                SettingsForm.ModeIndex = 1
            Case ModeSummary
                SettingsForm.ModeIndex = 0
            Case CategoryExpense
                SettingsForm.ModeIndex = 2
            Case CategoryTransfer
                SettingsForm.ModeIndex = 3
        End Select

        SettingsForm.RecordId = DataGrid1.CurrentRow.Cells(GetColumn35.Name).Value
        SettingsForm.Show()


    End Sub
    Private Sub ForwardKeyCode(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Forms.DataHelpers.ExecuteNonQuery(sender, e.KeyCode)
    End Sub

End Class
End Namespace
