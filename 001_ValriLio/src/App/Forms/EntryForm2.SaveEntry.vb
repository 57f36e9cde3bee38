Imports System.ComponentModel
Imports Microsoft.VisualBasic.CompilerServices
Imports Localization

Namespace App.Forms
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

#Region "VAR"
    Private _groupNumber As Integer
#End Region
#Region "SAVE"

    Private Function TrySave() As Boolean

        Try

            If ValidateEntry() Then
                Dim rowValues As Object

                If Not _firstFlag Then

                    _currentId = DataHelpers.GetNextKey(DataHelpers.ConnectionHolder2.connectionString, _recordKey, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3705() & _recordKey & StringTable.LookupString15174() & CStr(_currentId) & StringTable.GetString1076() & DefaultStatus & StringTable.InsertTail(), True, True, StringTable.CommonText())

                Else
                    SyncRecordValues()

                    Dim keyCell As DataGridViewCell = RecordsGrid.CurrentRow.Cells(KeyColumn.Name)
                    Dim callArgs As Object() = New Object() {keyCell.Value}
                    Dim copyBack As Boolean() = New Boolean() {True}
                    Dim keyText As Object = NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617(), callArgs, Nothing, Nothing, copyBack)
                    If copyBack(0) Then keyCell.Value = callArgs(0)

                    If keyText = StringTable.DecodedText3196() And TypeCombo.SelectedIndex = 0 Then
                        LoadDetail(-1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString15176() & CStr(PeriodId) & StringTable.StringAt7263() & CStr(_currentId), True, True, StringTable.CommonText())
                    End If
                    _firstFlag = True
                End If

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _recordKey & StringTable.StringAt7343() & EntryDate.SetDateInSaveFormat() & StringTable.UpdatePart1() & SqlText(NameTextBox.Text.Trim()) & StringTable.UpdatePart2() & CStr(_helpValueA) & StringTable.UpdatePart3() & CStr(_batchNumber) & StringTable.StringAt7344() & CStr(_groupNumber) & StringTable.StringAt7345() & SqlText(DescriptionTextBox.Text) & StringTable.UpdatePart4() & SqlText(DetailTextBox.Text) & StringTable.StringAt7347() & SqlText(ReceiptTextBox.Text) & StringTable.StringAt7348() &
                    DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString1144() & CStr(_batchNumber), True) & StringTable.GetString1094() &
                    StringTable.UpdatePart5() & DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString1145() & CStr(_batchNumber), True) & StringTable.GetString1094() &
                    StringTable.CachedString14787() & SqlText(SerialTextBox.Text.Trim()) & StringTable.CachedString14789() & (TypeCombo.SelectedIndex + 1) & StringTable.GetString1076() &
                    StringTable.UpdatePart6() & (UnitCombo.SelectedIndex + 1) & StringTable.UpdatePart7() & SqlText(UnitCombo.Text) & StringTable.GetString1094() &
                    StringTable.CachedString14791() & (SourceCombo.SelectedIndex + 1) & StringTable.GetString8589() & SqlText(SourceCombo.Text) & StringTable.GetString1094() &
                    StringTable.CachedString14792() & Val(ReportHelpers.SafeSubstring(LongTextBox.Text, 80, 0).Trim()) & StringTable.CachedString14794() & SqlText(ReportHelpers.SafeSubstring(LongTextBox.Text, 1, 80).Trim()) & StringTable.GetString1094() &
                    StringTable.GetString1097() & SqlText(PhoneTextBox.Text.Trim()) & StringTable.GetString14540() & SqlText(EmailTextBox.Text.Trim()) & StringTable.GetString1094() &
                    StringTable.CachedString14796() & SqlText(QuantityTextBox.Text.Trim()) & StringTable.StringAt7357() & GetEndDate().SetDateInSaveFormat() & StringTable.GetString1094() &
                    StringTable.UpdatePart8() & SqlText(InvoiceTextBox.Text.Trim()) & StringTable.UpdatePart9() & GetStartDate().SetDateInSaveFormat() & StringTable.GetString1094() &
                    StringTable.CachedString14797() & SqlText(CodeTextBox.Text.Trim()) & StringTable.CachedString14799() & SqlText(AmountTextBox.Text.Trim()) & StringTable.GetString1094() &
                    StringTable.UpdatePart10() & IssueDate.SetDateInSaveFormat() & StringTable.GetString1094() &
                    StringTable.CachedString14801() & SqlText(BankTextBox.Text.Trim()) & StringTable.CachedString14803() & SqlText(AccountTextBox.Text.Trim()) & StringTable.GetString1094() &
                    StringTable.CachedString14805() & GetDueDate().SetDateInSaveFormat() & StringTable.CachedString14807() & (GetCategoryCombo().SelectedIndex + 1) & StringTable.GetString1076() &
                    StringTable.CachedString14809() & ValueBox01.Value() & StringTable.CachedString14811() & ValueBox02.Value() & StringTable.GetString1076() &
                    StringTable.CachedString14813() & ValueBox03.Value() & StringTable.CachedString14815() & ValueBox04.Value() & StringTable.GetString1076() &
                    StringTable.CachedString14817() & ValueBox05.Value() & StringTable.CachedString14819() & ValueBox06.Value() & StringTable.GetString1076() &
                    StringTable.CachedString14821() & ValueBox07.Value() & StringTable.CachedString14823() & GroupTextBox.Value() & StringTable.GetString1076() &
                    StringTable.CachedString14824() & OwnerTextBox.Value() & StringTable.CachedString14826() & BranchTextBox.Value() & StringTable.GetString1076() &
                    StringTable.CachedString14828() & ValueBox08.Value() & StringTable.CachedString14829() & ValueBox09.Value() & StringTable.GetString1076() &
                    StringTable.CachedString14831() & ReferenceTextBox.Value() & StringTable.CachedString14832() & NotesTextBox.Value() & StringTable.GetString1076() &
                    StringTable.CachedString14833() & ContactTextBox.Value() & StringTable.CachedString14834() & RegionTextBox.Value() & StringTable.GetString1076() &
                    StringTable.CachedString14835() & ZoneTextBox.Value() & StringTable.CachedString14836() & ValueBox10.Value() & StringTable.GetString1076() &
                    StringTable.CachedString14838() & ValueBox11.Value() & StringTable.CachedString14840() & ValueBox12.Value() & StringTable.GetString5772() &
                    StringTable.UpdatePart11() & ValueBox13.Value() & StringTable.GetString1092() & AddressTextBox.Value() & StringTable.CommonText() &
                    StringTable.GetString1100() & _currentId, True, True, StringTable.CommonText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _recordKey & StringTable.CachedString29118() & CStr(GradeCombo.SelectedIndex + 1) & StringTable.StringAt7353() & SqlText(GradeCombo.Text) & StringTable.StringAt7354() & SqlText(CertificateTextBox.Text) & StringTable.CachedString14843() & CStr(ValueBox14.Value()) & StringTable.CachedString14844() & CStr(ValueBox15.Value()) & StringTable.GetString1100() & CStr(_currentId), True, True, StringTable.CommonText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _recordKey & StringTable.CachedString29119() & CStr(ValueBox16.Value()) & StringTable.CachedString14847() & CStr(ValueBox17.Value()) & StringTable.CachedString14849() & CStr(ValueBox18.Value()) & StringTable.CachedString14851() & CStr(ValueBox19.Value()) & StringTable.GetString1100() & CStr(_currentId), True, True, StringTable.CommonText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _recordKey & StringTable.CachedString29120() & CStr(EntryBox34.Value()) & StringTable.CachedString14855() & CStr(EntryBox33.Value()) & StringTable.GetString1100() & CStr(_currentId), True, True, StringTable.CommonText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _recordKey & StringTable.StringAt7435() & CStr(LevelCombo.SelectedIndex) & StringTable.GetString1100() & CStr(_currentId), True, True, StringTable.CommonText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _recordKey & StringTable.CachedString29121() & CStr(EntryBox41.Value()) & StringTable.CachedString14861() & CStr(EntryBox40.Value()) & StringTable.GetString1100() & CStr(_currentId), True, True, StringTable.CommonText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString29122() & CStr(_currentId), False, True, StringTable.CommonText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString29123() & SqlText(GetPrefixTextBox().Text) & StringTable.SyncPart1() & SqlText(GetPostfixTextBox().Text) & StringTable.CachedString29124() & SqlText(GetPrefixTextBox().Text.Trim() & NameTextBox.Text & GetPostfixTextBox().Text.Trim()) & StringTable.GetString1107() & CStr(_currentId), False, True, StringTable.CommonText())

                If EntryMode = BalanceTools.Choice35 Then
                    If Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14870() & CStr(_currentId), True)) = 1 Then DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14871() & CStr(_currentId), False, True, StringTable.CommonText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14872() & IIf(ActiveCheck.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1107() & _currentId, True, True, StringTable.CommonText())
                Else
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString29125() & IIf(ActiveCheck.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1107() & _currentId, False, True, StringTable.CommonText())
                End If

                If EntryMode = BalanceTools.Choice33 Then
                    BalanceTools.WriteAmountLine(_helpValueA, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), AddressTextBox.Value())
                    BalanceTools.WriteAmountLine(_batchNumber, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), AddressTextBox.Value())
                Else
                    BalanceTools.WriteAmountLine(_batchNumber, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), AddressTextBox.Value())
                    BalanceTools.WriteAmountLine(_helpValueA, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), AddressTextBox.Value())
                End If

                rowValues = Nothing
                rowValues = New Object(9) {}
                rowValues(BalanceTools.AccountColumn) = EntryDate.SetDateInSaveFormat()
                rowValues(BalanceTools.CategoryColumn) = rowValues(BalanceTools.AccountColumn)
                rowValues(BalanceTools.Choice56) = IIf(EntryMode = BalanceTools.Choice33, _helpValueA, _batchNumber)
                rowValues(BalanceTools.AmountColumn) = AddressTextBox.Value()
                rowValues(BalanceTools.Choice55) = NameTextBox.Text.Trim()
                rowValues(BalanceTools.Choice53) = IIf(EntryMode = BalanceTools.Choice33, _batchNumber, _helpValueA)
                rowValues(BalanceTools.Choice57) = PhoneTextBox.Text.Trim() & StringTable.GetString1155() & EmailTextBox.Text.Trim()
                rowValues(BalanceTools.Choice59) = _currentId
                BalanceTools.WriteRecord(rowValues, False, CInt(IIf(EntryMode = BalanceTools.Choice33, BalanceTools.Choice66, BalanceTools.Choice67)))
                Return True
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
        End Try
        Return False
    End Function

    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return String.Empty
        Return value.Replace("'", "''")
    End Function
#End Region

    Private Sub OnSaveClick(ea As Object, eb As System.EventArgs)
        Try
            Dim monthValue As Integer = DateHelper.ParseMonth(EntryDate.Text)
            If monthValue >= 1 And monthValue <= 12 Then
                If EntryMode = BalanceTools.Choice33 Then
                    If DataHelpers.ScoreGrid(monthValue, 6) = 1 Then
                        MsgBox(StringTable.GetString1065(), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf EntryMode = BalanceTools.Choice35 Then
                    If DataHelpers.ScoreGrid(monthValue, 7) = 1 Then
                        MsgBox(StringTable.GetString1065(), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If
            Dim savedFlag As Boolean = _firstFlag
            If TrySave() Then
                _firstFlag = savedFlag
                FillRow(0, Nothing)
                UpdateButtons()
                ResetEntryState(ea, eb)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
        End Try
    End Sub

End Class
End Namespace
