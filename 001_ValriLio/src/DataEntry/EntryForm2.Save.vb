Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm2
    Inherits Form


    Private Sub SaveClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If ValidateEntry() Then
                If Not _hasSelection Then
                    CurrentId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString208(), -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20887() & CurrentId & StringTable.GetString194(), True, True, StringTable.GetString1077() & CurrentId)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString20888() & CurrentId & StringTable.GetString1160() & SqlText(CodeTextbox.Text.Trim) & StringTable.LazyString2228() & SqlText(ItemNameTextbox.Text.Trim) & StringTable.GetString1129(), False, True, StringTable.GetString1077() & CurrentId)
                ElseIf DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString20889() & CurrentId, True) = 0 Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString20890() & CurrentId & StringTable.GetString1160() & SqlText(CodeTextbox.Text.Trim) & StringTable.LazyString2228() & SqlText(ItemNameTextbox.Text.Trim) & StringTable.GetString1129(), False, True, StringTable.GetString1077() & CurrentId)
                End If
                Dim sql As String = StringTable.GetString0()
                Dim typeText As String = IIf(MaleRadioButton.Checked, MaleRadioButton.Text, IIf(TypeRadio2.Checked, TypeRadio2.Text, IIf(TypeRadio4.Checked, TypeRadio4.Text, FemaleRadioButton.Text)))
                sql = StringTable.GetString20891() & SqlText(CodeTextbox.Text) & StringTable.CachedString14906() & SqlText(RefTextbox.Text) & StringTable.GetString20892() & IIf(FlagCheckBox.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1059()
                sql = sql & StringTable.GetString1708() & SqlText(DetailTextbox.Text) & StringTable.GetString1732() & SqlText(ItemNameTextbox.Text.Trim) & StringTable.GetString1059()
                sql += StringTable.GetString20893() & NumberTextbox.Value & StringTable.GetString20894() & IIf(ModeCheckBox.Checked, 1, 0) & StringTable.StringEntry10958() & IIf(ModeCheckBox.Checked, StringTable.CachedText1437(), StringTable.GetString1586()) & StringTable.GetString1059()
                If ModeCheckBox.Checked Then
                    sql = sql & StringTable.GetString20895() & TypeComboBox.SelectedIndex + 1
                    sql = sql & StringTable.GetString20896() & SqlText(TypeComboBox.Text) & StringTable.GetString1059()
                Else
                    sql += StringTable.GetString1088() & IIf(MaleRadioButton.Checked, 1, IIf(TypeRadio2.Checked, 2, IIf(TypeRadio4.Checked, 4, 3))) & StringTable.CachedString14907() & TypeComboBox.SelectedIndex + 1
                    sql = sql & StringTable.CachedString14910() & SqlText(typeText) & StringTable.GetString1059()
                    sql = sql & StringTable.CachedString14911() & SqlText(TypeComboBox.Text) & StringTable.GetString1059()
                End If
                sql = sql & StringTable.GetString1159() & UnitComboBox.SelectedIndex + 1 & StringTable.LocalizedText7720() & CategoryComboBox.SelectedIndex + 1 & StringTable.GetString20897() & PrimaryTextbox.Value
                sql += StringTable.GetString20898() & Val(FilterComboBox.Text) & StringTable.GetString20899() & IIf(OptionCheckBox.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString20900() & ExtraTextbox.Value
                sql = sql & StringTable.StringEntry10963() & InputTextbox.Value & StringTable.StringEntry10964() & SecondNoteTextbox.Value
                sql = sql & StringTable.GetString1121() & CurrentId
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, sql, True, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20901() & IIf(VerifyCheckBox.Checked, 1, 0) & StringTable.GetString1121() & CurrentId, True, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20902() & NoteTextBox.Value & StringTable.GetString20903() & CommentTextbox.Text.Trim.Replace("'", "''") & StringTable.GetString1135() & CurrentId, False, True, StringTable.GetString0())
                If HelpBox.Text.Trim <> StringTable.GetString0() Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringEntry10976() & HelpBox.HelpValues(HelpBox.HelpValues.Length - 1) & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                Else
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20904() & CurrentId, False, True, StringTable.GetString0())
                End If
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20905() & IIf(OptionARadio.Checked, 1, IIf(OptionCRadio.Checked, 2, 0)) & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20906() & CountryCombo.Text & StringTable.GetString20907() & CountryCombo.SelectedIndex + 1 & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20908() & AmountTextBox.Value & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20909() & DescriptionTextBox.Value & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20910() & SortCombo.SelectedIndex + 1 & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString20911() & SqlText(CodeTextbox.Text.Trim) & StringTable.StringEntry10972() & SqlText(ItemNameTextbox.Text.Trim) & StringTable.GetString20912() & SqlText(TypeComboBox.Text.Trim) & StringTable.GetString8584() & Val(FilterComboBox.Text) & StringTable.LookupString17227() & CurrentId, True, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString20913() & SqlText(CodeTextbox.Text.Trim) & StringTable.GetString20914() & SqlText(ItemNameTextbox.Text.Trim) & StringTable.GetString20915() & SqlText(IIf(ModeCheckBox.Checked, StringTable.GetString0(), If(typeText, StringTable.GetString0()))) & StringTable.GetString9022() & SqlText(DetailTextbox.Text.Trim) & StringTable.GetString8584() & Val(FilterComboBox.Text) & StringTable.LookupString15349() & InputTextbox.Value & StringTable.LookupString15350() & SecondNoteTextbox.Value & StringTable.GetString1046() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString20916() & IIf(ModeCheckBox.Checked, 1, 0) & StringTable.StringEntry10958() & IIf(ModeCheckBox.Checked, StringTable.CachedText1437(), StringTable.GetString1586()) & StringTable.GetString1135() & CurrentId, False, True, StringTable.GetString0())
                If HelpBox.Text.Trim <> StringTable.GetString0() Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString20917() & HelpBox.HelpValues(HelpBox.HelpValues.Length - 1) & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                Else
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString20918() & CurrentId, False, True, StringTable.GetString0())
                End If
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20919() & IIf(ShowHiddenCheck.Checked, 1, 0) & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20920() & IIf(ArchiveCheck.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString20921() & LanguageCombo.Text & StringTable.GetString20922() & LanguageCombo.SelectedIndex + 1 & StringTable.GetString20923() & SearchTextBox.Value & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20924() & IIf(NotifyCheck.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1135() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20925() & EmailTextBox.Value & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20926() & PhoneTextBox.Text.Trim & StringTable.GetString20927() & AddressTextBox.Text.Trim & StringTable.GetString1135() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20928() & ZipTextBox.Value & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20929() & CityTextBox.Value & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20930() & IIf(ActiveCheck.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1135() & CurrentId, False, True, StringTable.GetString0())
                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20931() & TimeTextbox.Value & StringTable.GetString20932() & DateTextbox.Value & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())
                Catch : End Try
                Try
                    Dim to_days As Integer = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8798() & BalanceTools.Choice87 & StringTable.TextEntry17530() & BalanceTools.Choice09 & StringTable.GetString20933() & CurrentId, True)
                    If to_days > 0 Then
                        DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.StringAt20333() & to_days, DataHelpers.ConnectionHolder2.connectionString)
                        DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                        DataHelpers.ConnectionHolder2.Reader.Read()
                        If DataHelpers.ConnectionHolder2.Reader.HasRows Then ImportModule.ApplyAdjustment(DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2440()), DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2452()), BalanceTools.Choice12, DataHelpers.ConnectionHolder2.Reader(StringTable.GetString89()), 3)
                        DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                    End If
                    If RangeTextbox.Value > 0 Then
                        If to_days = 0 Then
                            to_days = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1726(), -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1727() & to_days & StringTable.GetString1076() & BalanceTools.Choice87 & StringTable.GetString1076() & BalanceTools.Choice09 & StringTable.StringEntry10977(), True, True, StringTable.GetString1077() & to_days)
                        End If
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1728() & _attachmentPath & StringTable.GetString20934() & CurrentId & StringTable.GetString1731() & SqlText(CodeTextbox.Text) & StringTable.GetString1732() & SqlText(ItemNameTextbox.Text) & StringTable.LocalizedText7719() & Val(FilterComboBox.Text) & StringTable.GetString20664() _
                             & SqlText(TypeComboBox.Text) & StringTable.GetString1736() & RangeTextbox.Value & StringTable.GetString1737() & LimitTextbox.Value & StringTable.GetString1738() & SecondSearchTextbox.Value & StringTable.LocalizedText7720() _
                             & IIf(ModeRadioTwo.Checked, 2, 1) & StringTable.GetString1100() & to_days, True, True, StringTable.GetString0())
                        ImportModule.ApplyAdjustment(CurrentId, RangeTextbox.Value, BalanceTools.Choice11, BalanceTools.Choice09, 3)
                    End If
                Catch : MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156()) : End Try

                Try
                    Dim targetPath As String = StringTable.GetString0()
                    If RemarksTextbox.Text.Trim <> StringTable.GetString0() Then
                        targetPath = DataHelpers.DataPath & StringTable.GetString20935() & DataHelpers.YearCode & StringTable.CachedText1435() & CommentTextbox.Text.Trim & StringTable.CachedText1435() & CurrentId
                        If RemarksTextbox.Text.LastIndexOf(StringTable.CachedText1457()) > -1 Then targetPath = targetPath & Mid(RemarksTextbox.Text, RemarksTextbox.Text.LastIndexOf(StringTable.CachedText1457()) + 1)
                        My.Computer.FileSystem.CopyFile(RemarksTextbox.Text, targetPath, True)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20936() & targetPath & StringTable.GetString1135() & CurrentId, False, True, StringTable.GetString0())
                    End If
                Catch : MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156()) : End Try

                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20937() & CurrentId, True, True, StringTable.GetString0())

                    For row As Integer = 0 To ItemsGrid.RowCount - 1
                        Try
                            If Len(ItemsGrid(RateDateColumn.Name, row).Value) = 10 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringEntry10776() & CurrentId & StringTable.GetString1160() & ToolModule.SetDateInSaveFormat(ItemsGrid(RateDateColumn.Name, row).Value) & StringTable.GetString1094() & ItemsGrid(RateComboColumn.Name, row).Value & StringTable.StringEntry10778(), True, True, StringTable.GetString0())
                            End If
                        Catch : MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156()) : End Try
                    Next
                Catch : MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156()) : End Try

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString20938() & SecondEmailTextbox.Value & StringTable.GetString20939() & SecondPhoneTextbox.Value & StringTable.GetString20940() & CountryComboBox.SelectedIndex & StringTable.GetString20941() & PostalCodeTextbox.Value & StringTable.GetString20942() & SecondCityTextbox.Value & StringTable.GetString20943() & SecondAddressTextbox.Value & StringTable.GetString20944() & NameTextbox.Value & StringTable.GetString1121() & CurrentId, False, True, StringTable.GetString0())

                If _gstCode <> CodeTextbox.Text.Trim Or _hsnCode <> TypeComboBox.Text.Trim Or _lastPath <> FilterComboBox.Text Then DataHelpers.ExportRecords(CurrentId, 0)
                SaveEntry()
                ApplyGridLayout()

                If _hasSelection Then
                    HandleCancelClick(ActionButton, e)
                Else
                    OnAddClick(sender, e)
                End If
            Else
                CodeTextbox.Focus()
            End If
        Catch : MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156()) : End Try

    End Sub

    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

End Class
End Namespace
