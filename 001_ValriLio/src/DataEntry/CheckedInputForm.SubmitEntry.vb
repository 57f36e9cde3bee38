Imports App.Forms
Imports Localization

Namespace DataEntry
    Partial Public Class CheckedInputForm
        Inherits Form

        Private Sub SubmitEntry(sender As Object, e As EventArgs)
            If DirectCast(NameTextbox, TextBox).Text.Trim() = StringTable.BlankText() Then
                MsgBox(StringTable.GetString23671())
                DirectCast(NameTextbox, Control).Focus()
            Else
                Dim recordId As Integer = 0
                If _isBusy = False Then
                    If DataHelpers.ExecuteScalar(DataHelpers.DbSession.Connection, StringTable.GetString23672() & FilterText & StringTable.GetString23673() & DirectCast(NameTextbox, TextBox).Text.Trim().Replace("'", "''") & StringTable.GetString1059(), True) > 0 Then
                        MsgBox(StringTable.GetString23674())
                        DirectCast(NameTextbox, Control).Focus()
                        Exit Sub
                    End If
                    recordId = DataHelpers.GetNextId(DataHelpers.DbSession.Connection, StringTable.ResourceString14298(), -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection, StringTable.GetString23675() & recordId & StringTable.ClosingText(), True, True, StringTable.BlankText())
                Else
                    recordId = CInt(ItemsGrid.CurrentRow.Cells(GetSecondaryColumn.Name).Value)
                End If
                DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection, StringTable.GetString23676() & FilterText & StringTable.CachedText1460() & recordId, True, True, StringTable.BlankText())
                If FilterText = StringTable.CategoryText() Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection,
                        StringTable.GetString23677() & DirectCast(NameTextbox, TextBox).Text.Trim().Replace("'", "''") & StringTable.GetString23678() &
                        IIf(GetCheckBox19.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23679() &
                        IIf(GetCheckBox18.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23680() &
                        IIf(GetCheckBox17.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23681() &
                        IIf(GetCheckBox13.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23682() &
                        IIf(GetCheckBox12.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23683() &
                        IIf(GetCheckBox14.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23684() &
                        GetTextBox20.Value & StringTable.GetString23685() &
                        GetTextBox19.Value & StringTable.GetString23686() &
                        GetTextBox18.Value & StringTable.GetString23687() &
                        GetTextBox14.Value & StringTable.GetString23688() &
                        GetTextBox13.Value & StringTable.GetString23689() &
                        GetTextBox15.Value & StringTable.GetString23690() &
                        RetryTextbox.Value & StringTable.GetString23691() &
                        DomainTextbox.Value & StringTable.GetString23692() &
                        IIf(GetCheckBox11.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23693() &
                        IIf(GetCheckBox15.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23694() &
                        IIf(GetCheckBox16.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23695() &
                        IIf(GetCheckBox10.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23696() &
                        IIf(GetCheckBox09.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23697() &
                        IIf(GetCheckBox08.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23698() &
                        GetTextBox12.Value & StringTable.GetString23699() &
                        GetTextBox16.Value & StringTable.GetString23700() &
                        GetTextBox17.Value & StringTable.GetString23701() &
                        GetTextBox11.Value & StringTable.GetString23702() &
                        GetTextBox10.Value & StringTable.GetString23703() &
                        GetTextBox09.Value & StringTable.GetString1046() & recordId, True, True, StringTable.BlankText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection,
                        StringTable.GetString23704() &
                        IIf(GetGroupCheck.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23705() &
                        GetGroupTextBox.Value & StringTable.GetString23706() &
                        IIf(GetOpStockCheck.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23707() &
                        GetOpStockTextBox.Value & StringTable.GetString1046() & recordId, False, True, StringTable.BlankText())
                ElseIf FilterText = StringTable.CachedString700() Or FilterText = StringTable.CachedText1437() Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection,
                        StringTable.GetString23677() & DirectCast(NameTextbox, TextBox).Text.Trim().Replace("'", "''") & StringTable.GetString23678() &
                        IIf(GetItemCheckBox2.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23679() &
                        IIf(GetItemCheckBox1.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23680() &
                        IIf(GetTrailingCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23681() &
                        IIf(GetSexdecimalCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23682() &
                        IIf(GetQuindecimalCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23683() &
                        IIf(GetSeptendecimalCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23684() &
                        GetItemTextBox2.Value & StringTable.GetString23685() &
                        GetItemTextBox1.Value & StringTable.GetString23686() &
                        GetTrailingTextbox.Value & StringTable.GetString23687() &
                        GetSexdecimalTextbox.Value & StringTable.GetString23688() &
                        GetQuindecimalTextbox.Value & StringTable.GetString23689() &
                        GetSeptendecimalTextbox.Value & StringTable.GetString23690() &
                        RetryTextbox.Value & StringTable.GetString23691() &
                        DomainTextbox.Value & StringTable.GetString23692() &
                        IIf(GetQuattuordecimalCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23693() &
                        IIf(GetOctodecimalCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23694() &
                        IIf(GetNovemdecimalCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23695() &
                        IIf(GetTridecimalCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23698() &
                        GetQuattuordecimalTextbox.Value & StringTable.GetString23699() &
                        GetOctodecimalTextbox.Value & StringTable.GetString23700() &
                        GetNovemdecimalTextbox.Value & StringTable.GetString23701() &
                        GetTridecimalTextbox.Value & StringTable.GetString1046() & recordId, True, True, StringTable.BlankText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection,
                        StringTable.GetString23708() &
                        IIf(GetVigesimalCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23709() &
                        GetVigesimalTextbox.Value & StringTable.GetString23710() &
                        IIf(GetDuodecimalCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23711() &
                        GetDuodecimalTextbox.Value & StringTable.GetString23712() &
                        IIf(GetNonaryCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23705() &
                        GetNonaryTextbox.Value & StringTable.GetString23706() &
                        IIf(GetUndecimalCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23707() &
                        GetUndecimalTextbox.Value & StringTable.GetString23713() &
                        IIf(GetDecimalCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23714() &
                        GetDecimalTextbox.Value & StringTable.GetString23715() &
                        IIf(GetOctonaryCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23716() &
                        GetOctonaryTextbox.Value & StringTable.GetString23717() &
                        IIf(GetSeptenaryCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23718() &
                        GetSeptenaryTextbox.Value & StringTable.GetString1046() & recordId, False, True, StringTable.BlankText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection,
                        StringTable.GetString23719() &
                        IIf(GetOpenBalCheck.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23720() &
                        GetOpenBalTextBox.Value & StringTable.GetString1046() & recordId, False, True, StringTable.BlankText())
                ElseIf FilterText = StringTable.CachedText6210() Or FilterText = StringTable.StringEntry10868() Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection,
                        StringTable.GetString23677() & DirectCast(NameTextbox, TextBox).Text.Trim().Replace("'", "''") & StringTable.GetString23678() &
                        IIf(GetCheckBox06.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23679() &
                        IIf(GetCheckBox07.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23680() &
                        IIf(GetCheckBox05.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23681() &
                        IIf(GetItemCheckBox21.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23682() &
                        IIf(GetItemCheckBox13.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23683() &
                        IIf(GetCheckBox04.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23684() &
                        GetTextBox07.Value & StringTable.GetString23685() &
                        GetTextBox08.Value & StringTable.GetString23686() &
                        GetTextBox06.Value & StringTable.GetString23687() &
                        GetTextBox01.Value & StringTable.GetString23688() &
                        GetItemTextBox13.Value & StringTable.GetString23689() &
                        GetTextBox05.Value & StringTable.GetString23690() &
                        RetryTextbox.Value & StringTable.GetString23691() &
                        DomainTextbox.Value & StringTable.GetString23692() &
                        IIf(GetItemCheckBox9.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23693() &
                        IIf(GetItemCheckBox18.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23694() &
                        IIf(GetItemCheckBox17.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23695() &
                        IIf(GetItemCheckBox19.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23698() &
                        GetItemTextBox9.Value & StringTable.GetString23699() &
                        GetItemTextBox18.Value & StringTable.GetString23700() &
                        GetItemTextBox17.Value & StringTable.GetString23701() &
                        GetItemTextBox19.Value & StringTable.GetString1046() & recordId, True, True, StringTable.BlankText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection,
                        StringTable.GetString23708() &
                        IIf(GetItemCheckBox16.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23709() &
                        GetItemTextBox16.Value & StringTable.GetString23710() &
                        IIf(GetItemCheckBox10.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23711() &
                        GetItemTextBox10.Value & StringTable.GetString23712() &
                        IIf(GetCheckBox02.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23705() &
                        GetTextBox03.Value & StringTable.GetString23706() &
                        IIf(GetItemCheckBox20.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23707() &
                        GetItemTextBox20.Value & StringTable.GetString23713() &
                        IIf(GetCheckBox01.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23714() &
                        GetTextBox02.Value & StringTable.GetString23715() &
                        IIf(GetCheckBox03.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23716() &
                        GetTextBox04.Value & StringTable.GetString23717() &
                        IIf(GetItemCheckBox11.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23718() &
                        GetItemTextBox11.Value & StringTable.GetString23721() &
                        IIf(GetItemCheckBox12.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23720() &
                        GetItemTextBox12.Value & StringTable.GetString23722() &
                        IIf(GetItemCheckBox15.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23723() &
                        GetItemTextBox15.Value & StringTable.GetString23724() &
                        IIf(GetItemCheckBox14.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23725() &
                        GetItemTextBox14.Value & StringTable.GetString23726() &
                        IIf(GetItemCheckBox8.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23727() &
                        GetItemTextBox8.Value & StringTable.GetString23728() &
                        IIf(GetItemCheckBox7.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23729() &
                        GetItemTextBox7.Value & StringTable.GetString23730() &
                        IIf(GetItemCheckBox3.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23731() &
                        GetItemTextBox3.Value & StringTable.GetString23732() &
                        IIf(GetItemCheckBox6.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23733() &
                        GetItemTextBox6.Value & StringTable.GetString23734() &
                        IIf(GetItemCheckBox5.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23735() &
                        GetItemTextBox5.Value & StringTable.GetString23736() &
                        IIf(GetItemCheckBox4.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23737() &
                        GetItemTextBox4.Value & StringTable.GetString1046() & recordId, False, True, StringTable.BlankText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection,
                        StringTable.GetString23738() & _defaultValues(1) &
                        StringTable.GetString23739() & Val(_defaultValues(2)) &
                        StringTable.GetString23740() & Val(_defaultValues(3)) &
                        StringTable.GetString23741() & Val(_defaultValues(4)) &
                        StringTable.GetString23742() & Val(_defaultValues(5)) &
                        StringTable.GetString23743() & Val(_defaultValues(6)) &
                        StringTable.GetString23744() & Val(_defaultValues(7)) &
                        StringTable.GetString1046() & recordId, False, True, StringTable.BlankText())
                Else
                    DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection,
                        StringTable.GetString23677() & DirectCast(NameTextbox, TextBox).Text.Trim().Replace("'", "''") & StringTable.GetString23678() &
                        IIf(EnableCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23679() &
                        IIf(ShowCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23680() &
                        IIf(SecureCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23681() &
                        IIf(LoggingCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23682() &
                        IIf(RememberCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23683() &
                        IIf(AutoConnectCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23684() &
                        PathTextbox.Value & StringTable.GetString23685() &
                        HostTextbox.Value & StringTable.GetString23686() &
                        PortTextbox.Value & StringTable.GetString23687() &
                        UserTextbox.Value & StringTable.GetString23688() &
                        PasswordTextbox.Value & StringTable.GetString23689() &
                        TimeoutTextbox.Value & StringTable.GetString23690() &
                        RetryTextbox.Value & StringTable.GetString23691() &
                        DomainTextbox.Value & StringTable.GetString23745() &
                        _defaultValues(1) & StringTable.GetString23739() &
                        Val(_defaultValues(2)) & StringTable.GetString23740() &
                        Val(_defaultValues(3)) & StringTable.GetString23741() &
                        Val(_defaultValues(4)) & StringTable.GetString23742() &
                        Val(_defaultValues(5)) & StringTable.GetString23743() &
                        Val(_defaultValues(6)) & StringTable.GetString23744() &
                        Val(_defaultValues(7)) & StringTable.GetString23746() &
                        _initialValues(1) & StringTable.GetString23747() &
                        Val(_initialValues(2)) & StringTable.GetString23748() &
                        Val(_initialValues(3)) & StringTable.GetString23749() &
                        Val(_initialValues(4)) & StringTable.GetString23750() &
                        Val(_initialValues(5)) & StringTable.GetString23751() &
                        Val(_initialValues(6)) & StringTable.GetString23752() &
                        Val(_initialValues(7)) & StringTable.GetString23692() &
                        IIf(GetQuaternaryCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23693() &
                        IIf(GetTertiaryCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23694() &
                        IIf(GetSecondaryCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23695() &
                        IIf(GetPrimaryCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23698() &
                        GetQuaternaryTextbox.Value & StringTable.GetString23699() &
                        GetTertiaryTextbox.Value & StringTable.GetString23700() &
                        GetSecondaryTextbox.Value & StringTable.GetString23701() &
                        GetPrimaryTextbox.Value & StringTable.GetString1046() & recordId, True, True, StringTable.BlankText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection,
                        StringTable.GetString23708() &
                        IIf(GetQuinaryCheckBox.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23709() &
                        GetQuinaryTextbox.Value & StringTable.GetString1046() & recordId, False, True, StringTable.BlankText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection,
                        StringTable.GetString23753() &
                        IIf(GetPrimaryToggle.Checked = True, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23711() &
                        GetSenaryTextbox.Value & StringTable.GetString1046() & recordId, False, True, StringTable.BlankText())
                End If
                LoadRecords()
                OnToggleViewClick(sender, e)
            End If
        End Sub
    End Class
End Namespace
