Imports App.Forms
Imports DataEntry

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    Private Sub OnDeleteClick(sender As Object, e As EventArgs)
         If MsgBox(Localization.StringTable.GetString8925 & EntriesGrid.CurrentRow.Cells(EntryNameColumn.Index).Value & Localization.StringTable.GetString8926, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
         If MsgBox(Localization.StringTable.GetString8796, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Try
                Dim newId As Integer = 0
                Dim listCommand As OleDb.OleDbCommand = Nothing
                If IsDirty = False Then
                    CurrentId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, _documentCode, -1)
                    DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.GetText3705 & _documentCode & Localization.StringTable.StringAt7341 & CurrentId & Localization.StringTable.GetString1076 & _currentUser & Localization.StringTable.GetString1076 & _viewMode & Localization.StringTable.StringAt7342 & Textbox1.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1129, True, True, Localization.StringTable.GetString1077 & CurrentId)
                        IsDirty = True
                    End If
                    Try
                    DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.CachedText1268 & _documentCode & Localization.StringTable.GetString8927 & EntriesGrid.CurrentRow.Cells(EntryIdColumn.Name).Value & Localization.StringTable.GetString1046 & CurrentId, False, True, Localization.StringTable.DefaultText)
                    DataHelpers.ConnectionHolder2.command = New OleDb.OleDbCommand(Localization.StringTable.GetString8928 & EntriesGrid.CurrentRow.Cells(EntryIdColumn.Name).Value, DataHelpers.ConnectionHolder2.connectionString)
                    DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
                    DataHelpers.ConnectionHolder2.reader.Read()
                    If DataHelpers.ConnectionHolder2.reader.HasRows Then
                        GetHelpBox05.SetHelpValue(DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7616))
                        GetHelpBox04.SetHelpValue(DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7617))
                        GetHelpBox03.SetHelpValue(DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7618))
                        GetHelpBox02.SetHelpValue(DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7619))
                        GetHelpBox01.SetHelpValue(DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7620))
                        GetTextbox12.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7621)
                        GetTextbox11.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7622)
                        GetTextbox10.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7623)
                        GetTextbox9.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7624)
                        GetTextbox8.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7625)
                        GetTextBox07.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7626)
                        GetTextBox06.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7627)
                        GetTextBox05.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7628)
                        GetTextBox04.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7629)
                        GetTextBox03.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7630)
                        GetTextBox08.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7626) + DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7627) + DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7628) + DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7629) + DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7630)
                        GetTextbox25.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7631)
                        GetTextbox22.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7632)
                        GetTextbox19.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7633)
                        GetTextbox16.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7634)
                        GetTextbox13.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7635)
                        GetTextBox02.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7636)
                        GetTextbox24.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7637)
                        GetTextbox21.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7638)
                        GetTextbox18.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7639)
                        GetTextbox15.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7640)
                        GetTextbox26.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7641)
                        GetTextbox23.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7642)
                        GetTextbox20.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7643)
                        GetTextbox17.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7644)
                        GetTextbox14.Text = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7645)
                        GetSourceCombo.SelectedIndex = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7650)
                        GetGroupCombo.SelectedIndex = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7651)
                        GetSortCombo.SelectedIndex = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7652)
                        GetFilterCombo.SelectedIndex = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7653)
                        GetOwnerCombo.SelectedIndex = DataHelpers.ConnectionHolder2.reader(Localization.StringTable.LocalizedText7654)
                    End If
                    DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
                Catch
                End Try

                listCommand = New OleDb.OleDbCommand(Localization.StringTable.StringAt7187 & BalanceTools.Choice80 & Localization.StringTable.StringAt7263 & EntriesGrid.CurrentRow.Cells(EntryIdColumn.Name).Value, DataHelpers.ConnectionHolder2.connectionString)
                Dim listReader As OleDb.OleDbDataReader =  listCommand.ExecuteReader
                Do While listReader.Read
                    Try
                        newId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.SqlPart01, -1)
                        DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.SqlPart02 & newId & Localization.StringTable.GetString1076 & BalanceTools.Choice81 & Localization.StringTable.GetString1076 & BalanceTools.Choice10 & Localization.StringTable.GetString1076 & CurrentId & Localization.StringTable.SqlPart03, True, True, Localization.StringTable.GetString1077 & newId)
                        DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.SqlPart04 & DatePicker1.SetDateInSaveFormat & Localization.StringTable.SqlPart05 & Textbox1.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1087 & RecordId & Localization.StringTable.LocalizedText7715 & HelpIndex & Localization.StringTable.LocalizedText7716 & listReader(Localization.StringTable.FieldName01) & Localization.StringTable.SqlPart06 & listReader(Localization.StringTable.CachedText6064).ToString.Trim.Replace("'", "''") & Localization.StringTable.SqlPart07 & listReader(Localization.StringTable.FieldName02).ToString.Replace("'", "''") & Localization.StringTable.GetString1094 & Localization.StringTable.LocalizedText7717 & listReader(Localization.StringTable.CachedText6071).ToString.Replace("'", "''") & Localization.StringTable.LocalizedText7719 & listReader(Localization.StringTable.GetStringSlot2502) & Localization.StringTable.GetString1076 & Localization.StringTable.SqlPart08 & GetQuantityTextbox.Text.Trim.Replace("'", "''") & Localization.StringTable.SqlPart09 & listReader(Localization.StringTable.GetString3955) & Localization.StringTable.SqlPart10 & listReader(Localization.StringTable.GetStringSlot2462) & Localization.StringTable.SqlPart11 & listReader(Localization.StringTable.GetStringSlot2463) & Localization.StringTable.GetString1076 & Localization.StringTable.SqlPart12 & listReader(Localization.StringTable.GetString801) & Localization.StringTable.SqlPart13 & listReader(Localization.StringTable.GetStringSlot2464) & Localization.StringTable.SqlPart14 & listReader(Localization.StringTable.CachedText6101) & Localization.StringTable.LocalizedText7720 & listReader(Localization.StringTable.GetStringSlot2456) & Localization.StringTable.LocalizedText7721 & listReader(Localization.StringTable.GetString8590) & Localization.StringTable.GetString1094 & Localization.StringTable.SqlPart15 & listReader(Localization.StringTable.CachedText6089) & Localization.StringTable.SqlPart16 & listReader(Localization.StringTable.CachedText6086) & Localization.StringTable.SqlPart17 & listReader(Localization.StringTable.CachedText6092) & Localization.StringTable.LocalizedText7722 & listReader(Localization.StringTable.GetStringSlot2474) & Localization.StringTable.GetString1076 & Localization.StringTable.SqlPart18 & listReader(Localization.StringTable.FieldName03) & Localization.StringTable.SqlPart19 & listReader(Localization.StringTable.FieldName04) & Localization.StringTable.GetString8929 & listReader(Localization.StringTable.FieldName05) & Localization.StringTable.LocalizedText7723 & listReader(Localization.StringTable.GetStringSlot2476) & Localization.StringTable.GetString8816 & listReader(Localization.StringTable.GetStringSlot2458) & Localization.StringTable.SqlPart20 & listReader(Localization.StringTable.GetStringSlot2460) & Localization.StringTable.SqlPart21 & listReader(Localization.StringTable.GetStringSlot2478) & Localization.StringTable.GetString8930 & listReader(Localization.StringTable.GetString8931) & Localization.StringTable.GetString1094 & Localization.StringTable.GetString8932 & listReader(Localization.StringTable.CachedText6226) & Localization.StringTable.GetString8933 & listReader(Localization.StringTable.DecodedText3294) & Localization.StringTable.GetString8934 & listReader(Localization.StringTable.CachedText1406) & Localization.StringTable.DefaultText & Localization.StringTable.GetString1100 & newId, True, True, Localization.StringTable.DefaultText)
                        DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.GetString8935 & listReader(Localization.StringTable.GetStringSlot2465) & Localization.StringTable.GetString8855 & listReader(Localization.StringTable.FieldName06) & Localization.StringTable.GetString8936 & listReader(Localization.StringTable.GetCachedString7837) & Localization.StringTable.LocalizedText7760 & listReader(Localization.StringTable.GetCachedString7838) & Localization.StringTable.LocalizedText7761 & listReader(Localization.StringTable.GetCachedString7839) & Localization.StringTable.GetString1100 & newId, True, True, Localization.StringTable.DefaultText)
                        DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.LocalizedText7765 & listReader(Localization.StringTable.StringAt7291) & Localization.StringTable.LocalizedText7766 & listReader(Localization.StringTable.StringAt7292) & Localization.StringTable.LocalizedText7767 & listReader(Localization.StringTable.StringAt7293) & Localization.StringTable.LocalizedText7768 & listReader(Localization.StringTable.StringAt7294) & Localization.StringTable.LocalizedText7769 & listReader(Localization.StringTable.StringAt7295) & Localization.StringTable.LocalizedText7770 & listReader(Localization.StringTable.StringAt7296) & Localization.StringTable.LocalizedText7771 & listReader(Localization.StringTable.StringAt7297) & Localization.StringTable.LocalizedText7772 & listReader(Localization.StringTable.StringAt7298) & Localization.StringTable.LocalizedText7773 & listReader(Localization.StringTable.StringAt7299) & Localization.StringTable.LocalizedText7774 & listReader(Localization.StringTable.StringAt7300) & Localization.StringTable.LocalizedText7775 & listReader(Localization.StringTable.GetCachedString7840) & Localization.StringTable.LocalizedText7776 & listReader(Localization.StringTable.GetCachedString7841) & Localization.StringTable.LocalizedText7777 & listReader(Localization.StringTable.GetCachedString7842) & Localization.StringTable.GetString1121 & newId, True, True, Localization.StringTable.DefaultText)
                        ImportModule.ApplyAdjustment(listReader(Localization.StringTable.GetStringSlot2440), listReader(Localization.StringTable.GetString8814), BalanceTools.Choice11, _cycle, Nothing)
                        ImportModule.SaveAdjustedValues(listReader(Localization.StringTable.GetStringSlot2440), New Double() {listReader(Localization.StringTable.StringAt7291), listReader(Localization.StringTable.StringAt7292), listReader(Localization.StringTable.StringAt7293), listReader(Localization.StringTable.StringAt7294), listReader(Localization.StringTable.StringAt7295), listReader(Localization.StringTable.StringAt7296), listReader(Localization.StringTable.StringAt7297), listReader(Localization.StringTable.StringAt7298), listReader(Localization.StringTable.StringAt7299), listReader(Localization.StringTable.StringAt7300)}, BalanceTools.Choice11, IIf(_cycle = BalanceTools.Choice80 Or _cycle = BalanceTools.Choice88, Localization.StringTable.CachedText1210, Localization.StringTable.CachedText1437))
                    Catch
                    End Try
                Loop
                DataHelpers.CloseReader(listCommand, listReader, Nothing)
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
            LoadRecords()
            RecalculateTotals()
            RestoreEditState(sender, e)
        End If
    End If
      End Sub

    Private Sub RestoreEditState(sender As Object, e As EventArgs)
        Panel1.Enabled = True
        EditPanel.Visible = False
        If DataGrid2.RowCount > 0 Then
            EmptyListHint.Visible = False
        End If
        DataGrid2.Focus()
    End Sub

End Class
End Namespace
