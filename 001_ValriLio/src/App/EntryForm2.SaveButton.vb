Imports System.Data.SqlClient
Imports mySWTOOL.melraRel
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    Private Sub SaveButtonClick(sender As Object, e As EventArgs)
        Try
            SaveEntries(sender, e)
            If GetAmountTextBox().Value() <> Math.Round(GetAmountTextBox().Value(), 0) Then
                If MsgBox(StringTable.RoundingPromptStart & GetAmountTextBox().Value() & StringTable.RoundingPromptEnd, vbYesNo + vbQuestion + vbDefaultButton2) = vbNo Then
                    GetFirstComboBox().Focus()
                    Exit Sub
                End If
            End If
            Dim Ngaycuoi_ThangCu As String = DataHelpers.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.ClosingDateQuery, True)
            If Val(GetDatePicker().SetDateInSaveFormat()) < Val(Ngaycuoi_ThangCu) Then
                MsgBox(StringTable.ClosedPeriodMessageStart & mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(Ngaycuoi_ThangCu) & StringTable.ClosedPeriodMessageMiddle & GetDatePicker().Text & StringTable.ClosedPeriodMessageEnd, MsgBoxStyle.Exclamation, StringTable.ClosedPeriodTitle)
                GetDatePicker().Focus()
                Exit Sub
            End If
            Dim SoPK_Rank As Integer = 0
            Dim Code As String = StringTable.EmptyText, PNH_Code As String = DataHelpers.GetValue(DataHelpers.ConnectionHolder.connectionString, StringTable.VoucherCodeQuery & ImportModule.RecordValues(CInt(ImportModule.TypeIndex)), True)
            If GetDatePicker().Text = StringTable.EmptyText Or GetDatePicker().Text = StringTable.CachedText1227 Then GetDatePicker().Text = DatePicker.Text
            If PreviousCount = 0 Then
                Try
                    Code = Val(DataHelpers.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.NextCodeQuery, True)) + 1
                Catch
                    Code = Val(DataHelpers.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.NextCodeFallbackQuery, True)) + 1
                End Try
                If ImportModule.RecordValues(CInt(ImportModule.CodeLengthIndex)) > 0 Then Code = DataHelpers.PadCode(Code, CInt(ImportModule.RecordValues(CInt(ImportModule.CodeLengthIndex))), "0"c)
                SoPK_Rank = DataHelpers.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1269, -1)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.ReserveIdCommandStart & SoPK_Rank & StringTable.GetString1076 & 1 & StringTable.ReserveIdCommandEnd, True, True, StringTable.GetString1077 & SoPK_Rank)
            Else
                SoPK_Rank = PreviousCount
                Code = SavedCode
            End If
            Dim PTuTinh As Double = 0
            If GetLimitTextBox().Value() > 0 Then PTuTinh = GetRateTextBox().Value() * 100 / GetLimitTextBox().Value()
            Dim Ma_NganhHang As String = DataHelpers.GetValue(DataHelpers.ConnectionHolder.connectionString, StringTable.CategoryQuery & CurrentId, True)
            Dim MaTrangThai As String = StringTable.EmptyText
            If DataHelpers.SettingsStore(DataHelpers.TransactionTypeKey) = StringTable.TransactionTypeA Or DataHelpers.SettingsStore(DataHelpers.TransactionTypeKey) = StringTable.GetString1018 Then
                MaTrangThai = StringTable.StatusCodeA
            Else
                MaTrangThai = StringTable.StatusCodeB
            End If
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.HeaderSqlPart01 & GetDatePicker().SetDateInSaveFormat() & StringTable.HeaderSqlPart02 & Code & StringTable.HeaderSqlPart03 & ImportModule.RecordValues(CInt(ImportModule.TypeIndex)).ToString & StringTable.HeaderSqlPart04 & CurrentId & StringTable.HeaderSqlPart05 & PNH_Code & StringTable.HeaderSqlPart06 & GetValueInputTextBox().Text.Replace("'", "''") & StringTable.HeaderSqlPart07 & DataHelpers.GetValue(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString1144 & CurrentId, True) & StringTable.GetString1094 & StringTable.HeaderSqlPart08 & DataHelpers.GetValue(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString1145 & CurrentId, True) & StringTable.GetString1094 & StringTable.HeaderSqlPart09 & Ma_NganhHang & StringTable.GetString1094 & StringTable.HeaderSqlPart10 & IIf(Ma_NganhHang.ToString.Trim.ToUpper = StringTable.PrimaryCategoryCode, 1, 2) & StringTable.HeaderSqlPart11 & IIf(Ma_NganhHang.ToString.Trim.ToUpper = StringTable.PrimaryCategoryCode, StringTable.CachedString552, StringTable.CachedString553) & StringTable.GetString1094 & StringTable.HeaderSqlPart12 & MaTrangThai & StringTable.HeaderSqlPart13 & Forms2.MainForm.GetSessionPanel().GetFromDate().SetDateInSaveFormat() & StringTable.GetString1094 & StringTable.HeaderSqlPart14 & StringTable.EmptyText & StringTable.HeaderSqlPart15 & Forms2.MainForm.GetSessionPanel().GetToDate().SetDateInSaveFormat() & StringTable.GetString1094 & StringTable.HeaderSqlPart16 & Forms2.MainForm.GetSessionPanel().GetWorkDate().SetDateInSaveFormat() & StringTable.HeaderSqlPart17 & StringTable.HeaderSqlPart18 & GetDatePicker().SetDateInSaveFormat() & StringTable.HeaderSqlPart19 & StringTable.HeaderSqlPart20 & StringTable.HeaderSqlPart21 & StringTable.HeaderSqlPart22 & StringTable.HeaderSqlPart23 & StringTable.HeaderSqlPart24 & StringTable.HeaderSqlPart25 & GetLimitTextBox().Value() & StringTable.HeaderSqlPart26 & GetRateTextBox().Value() & StringTable.HeaderSqlPart27 & GetCodeTextBox().Value() & StringTable.HeaderSqlPart28 & GetTextItem52().Value() & StringTable.HeaderSqlPart29 & GetTextItem51().Value() & StringTable.GetString1076 & StringTable.HeaderSqlPart30 & GetTextItem50().Value() & StringTable.HeaderSqlPart31 & GetQuantityTextBox().Value() & StringTable.GetString1092 & GetAmountTextBox().Value() & StringTable.HeaderSqlPart32 & GetTextBoxOne().Text.Trim.Replace("'", "''") & StringTable.GetString1059 & StringTable.GetString1100 & SoPK_Rank, True, True, StringTable.EmptyText)
            Dim ID_PNH_ChiTiet As String = StringTable.EmptyText
            Dim Ma_Hang_Hoa As String
            Try
                Dim NetMa_Hang_Hoa As String = StringTable.EmptyText
                Try
                    NetMa_Hang_Hoa = ImportModule.RecordValues(CInt(ImportModule.PrefixIndex))
                    If DataHelpers.TargetObject(DataHelpers.MonthPrefixKey) = 1 Then NetMa_Hang_Hoa = NetMa_Hang_Hoa & TextFormatter.SetDigit(ToolModule.GetMon(GetDatePicker().Text, False), 2, "0"c)
                    If DataHelpers.TargetObject(DataHelpers.SeparatorKey) = 1 Then NetMa_Hang_Hoa = NetMa_Hang_Hoa & StringTable.GetString1125
                    NetMa_Hang_Hoa = NetMa_Hang_Hoa & Code
                    NetMa_Hang_Hoa += ImportModule.RecordValues(CInt(ImportModule.SuffixIndex))
                Catch
                    NetMa_Hang_Hoa = ImportModule.RecordValues(CInt(ImportModule.PrefixIndex)) & Code & ImportModule.RecordValues(CInt(ImportModule.SuffixIndex))
                End Try
                ID_PNH_ChiTiet = NetMa_Hang_Hoa
            Catch ex As Exception
            End Try
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.SetDetailIdSql & ID_PNH_ChiTiet.Trim & StringTable.GetString1107 & SoPK_Rank, False, True, StringTable.EmptyText)
            Ma_Hang_Hoa = DataHelpers.GetValue(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527 & CurrentId, False)
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.SetItemCodeSql & Ma_Hang_Hoa.Trim & StringTable.SetItemFlagSql & IIf(Ma_Hang_Hoa.Trim <> StringTable.EmptyText, StringTable.ItemFlagYes, StringTable.ItemFlagNo) & StringTable.GetString1107 & SoPK_Rank, False, True, StringTable.EmptyText)
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.SetMonthSql & ToolModule.GetMon(GetDatePicker().Text, False) & StringTable.SetUnitFromSql & BalanceTools.Choice35 & StringTable.SetUnitToSql & BalanceTools.Choice29 & StringTable.GetString1100 & SoPK_Rank, True, True, StringTable.EmptyText)
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.SetPaymentModeSql & IIf(GetFirstComboBox().SelectedIndex = 0, 4, IIf(GetFirstComboBox().SelectedIndex = 1, 0, IIf(GetFirstComboBox().SelectedIndex = 2, 1, IIf(GetFirstComboBox().SelectedIndex = 3, 2, 3)))) & StringTable.GetString1100 & SoPK_Rank, True, True, StringTable.EmptyText)
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2204 & BatchNumber & StringTable.GetString1100 & SoPK_Rank, True, True, StringTable.EmptyText)
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.SetCheckedFlagSql & IIf(GetSecondCheckBox().Checked, 1, 0) & StringTable.GetString1100 & SoPK_Rank, True, True, StringTable.EmptyText)
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.FinalizeRecordSql & SoPK_Rank, True, True, StringTable.EmptyText)
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2205 & SoPK_Rank & StringTable.LinkCodeSql & Code & StringTable.GetString1107 & BatchNumber, True, True, StringTable.EmptyText)

            PreviousCount = SoPK_Rank
            SavedCode = Code
            If ViewMode = BalanceTools.Choice33 Then
                '------luu cong so
                BalanceTools.WriteAmountLine(CInt(ImportModule.RecordValues(CInt(ImportModule.TypeIndex))), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), GetAmountTextBox().Value())
                BalanceTools.WriteAmountLine(CurrentId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), GetAmountTextBox().Value())
            Else
                BalanceTools.WriteAmountLine(CurrentId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), GetAmountTextBox().Value())
                BalanceTools.WriteAmountLine(CInt(ImportModule.RecordValues(CInt(ImportModule.TypeIndex))), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), GetAmountTextBox().Value())
            End If
            Dim PNH_CongSo As Object = Nothing
            ReDim PNH_CongSo(9)
            PNH_CongSo(BalanceTools.AccountColumn) = GetDatePicker().SetDateInSaveFormat()
            PNH_CongSo(BalanceTools.CategoryColumn) = PNH_CongSo(BalanceTools.AccountColumn)
            PNH_CongSo(BalanceTools.Choice56) = CurrentId
            PNH_CongSo(BalanceTools.AmountColumn) = GetAmountTextBox().Value()
            PNH_CongSo(BalanceTools.Choice55) = Code
            PNH_CongSo(BalanceTools.Choice53) = ImportModule.RecordValues(CInt(ImportModule.TypeIndex))
            PNH_CongSo(BalanceTools.Choice57) = StringTable.EmptyText
            PNH_CongSo(BalanceTools.Choice59) = SoPK_Rank
            BalanceTools.WriteRecord(PNH_CongSo, False, CInt(BalanceTools.Choice75))

            '--Xử lý nhập bù chi phí (nếu có)
            Dim TONG_CP_MIEN_PHI As Double = GetRateTextBox().Value()
            If Slot1Id > 0 And GetDescriptionTextBox().Value() > 0 Then Call WriteCalculationRecord(SoPK_Rank, Code, Slot1Id, GetMemoHelpBox().Text, GetDescriptionTextBox().Value(), GetTextItem47().Text, 1, -1, TONG_CP_MIEN_PHI) : TONG_CP_MIEN_PHI = 0
            If Slot2Id > 0 And GetUnitTextBox().Value() > 0 Then Call WriteCalculationRecord(SoPK_Rank, Code, Slot2Id, GetFilterHelpBox().Text, GetUnitTextBox().Value(), GetTextItem46().Text, 1, -1, TONG_CP_MIEN_PHI) : TONG_CP_MIEN_PHI = 0
            If Slot3Id > 0 And GetCountTextBox().Value() > 0 Then Call WriteCalculationRecord(SoPK_Rank, Code, Slot3Id, GetCodeHelpBox().Text, GetCountTextBox().Value(), GetTextItem45().Text, 1, -1, TONG_CP_MIEN_PHI) : TONG_CP_MIEN_PHI = 0
            If Slot4Id > 0 And GetSerialTextBox().Value() > 0 Then Call WriteCalculationRecord(SoPK_Rank, Code, Slot4Id, GetPathHelpBox().Text, GetSerialTextBox().Value(), GetTextItem44().Text, 1, -1, TONG_CP_MIEN_PHI) : TONG_CP_MIEN_PHI = 0
            If Slot5Id > 0 And GetRemarkTextBox().Value() > 0 Then Call WriteCalculationRecord(SoPK_Rank, Code, Slot5Id, GetValueHelpBox().Text, GetRemarkTextBox().Value(), GetTextItem43().Text, 1, -1, TONG_CP_MIEN_PHI) : TONG_CP_MIEN_PHI = 0
            If Slot6Id > 0 And GetValueTextBox().Value() > 0 Then Call WriteCalculationRecord(SoPK_Rank, Code, Slot6Id, GetNameHelpBox().Text, GetValueTextBox().Value(), GetTextItem42().Text, 1, -1, TONG_CP_MIEN_PHI) : TONG_CP_MIEN_PHI = 0
            If Slot7Id > 0 And GetAddressTextBox().Value() > 0 Then Call WriteCalculationRecord(SoPK_Rank, Code, Slot7Id, GetNameHelpBox2().Text, GetAddressTextBox().Value(), GetValueTextBox2().Text, GetNameTextBox2().Text, GetCodeTextBox2().Text, TONG_CP_MIEN_PHI) : TONG_CP_MIEN_PHI = 0

            MsgBox(StringTable.SavedMessageStart & Code & StringTable.SavedMessageEnd, MsgBoxStyle.Information)
            GetClearButton().Enabled = False
            GetCancelButton2().Enabled = False
            ConfirmAndCommitRow(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try
    End Sub
End Class
End Namespace
