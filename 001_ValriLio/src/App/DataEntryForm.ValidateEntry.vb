Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Public _isDirty As Boolean
    Private _helpTagC As Integer

    'Methods+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function ValidateEntry() As Boolean
        ValidateEntry = False

        If DatePicker1.IsBlankDate(StringTable.BlankText(), False) Then
            MsgBox(StringTable.GetString1069(), MsgBoxStyle.Information, StringTable.GetString1067())
            DatePicker1.Focus()
        ElseIf Textbox1.Text.Trim = StringTable.BlankText() Then
            MsgBox(StringTable.StringAt7306(), MsgBoxStyle.Critical)
            Textbox1.Focus()
        ElseIf Textbox19.Text.Trim = StringTable.BlankText() Then
            MsgBox(StringTable.StringAt7307() & IIf(CurrentMode = AdminRole Or CurrentMode = ModeSummary, StringTable.StringAt7308(), StringTable.StringAt7309()) & StringTable.StringAt7310(), MsgBoxStyle.Information)
            chk_Option.Checked = True
            Textbox19.Focus()
        ElseIf GetQuantityTextbox.Text.Trim = StringTable.BlankText() Then
            MsgBox(StringTable.GetString1066(), MsgBoxStyle.Information, StringTable.GetString1067())
            GetQuantityTextbox.Focus()
        ElseIf cb_DlvyMth.SelectedIndex <= 0 Then
            MsgBox(StringTable.StringAt7311(), MsgBoxStyle.Information, StringTable.GetString1067())
            cb_DlvyMth.Focus()
        ElseIf txt_ContractID_DlvyOdr.Text.Trim = StringTable.BlankText() And cb_DlvyOdr.SelectedIndex = 0 Then
            MsgBox(StringTable.StringAt7312(), MsgBoxStyle.Information, StringTable.GetString1067())
            txt_ContractID_DlvyOdr.Focus()
        ElseIf (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) And TextBox52.Text.Trim = StringTable.BlankText() And Not _isDirty And Not GetEnabledCheckBox.Checked Then
            MsgBox(StringTable.StringAt7313(), MsgBoxStyle.Information, StringTable.GetString1067())
            TextBox52.Focus()
        ElseIf Textbox7.Value <= 0 Then
            MsgBox(StringTable.StringAt7314(), MsgBoxStyle.Information, StringTable.GetString1067())
            Textbox7.Focus()
        ElseIf Textbox2.Value < MyNumericTextBox10.Value And (cb_PayMth.SelectedIndex = 2 Or cb_PayMth.SelectedIndex = 3) Then
            MsgBox(IIf(cb_PayMth.SelectedIndex = 3, StringTable.GetString849(), StringTable.GetString5076()) & StringTable.StringAt7315(), MsgBoxStyle.Information, StringTable.GetString1067())
            MyNumericTextBox10.Focus()
        ElseIf Textbox2.Value < GetEntryTextbox.Value And cb_PayMth.SelectedIndex = 4 Then
            MsgBox(StringTable.StringAt7316(), MsgBoxStyle.Information, StringTable.GetString1067())
            GetEntryTextbox.Focus()
        Else
            If DataHelpers.RunCounter = 2017 And Not DataHelpers.TrnMd_17_11 And Not DataHelpers.TrnMd_17_9 And Not DataHelpers.TrnMd_17_12 Then
                If Not DateHelper.IsDateInRange(DatePicker1.Text, StringTable.StringAt7317() & DataHelpers.RunCounter, StringTable.GetString1071() & CStr(DataHelpers.RunCounter + 1)) Then
                    DatePicker1.Focus()
                    Exit Function
                End If
            ElseIf DataHelpers.RunCounter > 2017 Then
                If Not DateHelper.IsDateInRange(DatePicker1.Text, StringTable.GetString1070() & DataHelpers.RunCounter, StringTable.GetString1071() & CStr(DataHelpers.RunCounter + 1)) Then
                    DatePicker1.Focus()
                    Exit Function
                End If
            End If

            Try
                Dim PayPeriod_ForwardPayCell_No As Double = CDbl(DataHelpers.GetScalarValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt7318() & CStr(RecordId), True))
                If PayPeriod_ForwardPayCell_No <> 0 Then
                    Dim NextPayment As Double = CDbl(DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.StringAt7319() & CStr(RecordId), True))
                    If NextPayment + Textbox2.Value > PayPeriod_ForwardPayCell_No Then
                        MsgBox(StringTable.GetString1059() & GetQuantityTextbox.Text & StringTable.StringAt7320() & PayPeriod_ForwardPayCell_No & StringTable.StringAt7321() & NextPayment & StringTable.SuffixText())
                    End If
                End If
            Catch ex As Exception
            End Try

            _comboIndex = CInt(Textbox19.HelpValues(Textbox19.HelpValues.Length - 1))
            If Textbox16.Text.Trim <> StringTable.BlankText() Then
                HelpIndex = CInt(Textbox16.HelpValues(Textbox16.HelpValues.Length - 1))
            Else
                HelpIndex = 0
            End If
            If TextBox14.Text.Trim <> StringTable.BlankText() Then
                _helpTagC = CInt(TextBox14.HelpValues(TextBox14.HelpValues.Length - 1))
            Else
                _helpTagC = 0
            End If

            ValidateEntry = IIf(DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.GetCachedString2889() & _documentCode & StringTable.StringAt7322() & _viewMode & StringTable.StringAt7323() & Textbox1.Text.Trim.Replace("'", "''") & StringTable.GetString1059() & IIf(_editingExisting Or IsDirty, StringTable.StringAt7324() & CurrentId, StringTable.BlankText()) & IIf(CurrentMode = ModeSummary, StringTable.BlankText(), StringTable.CachedText1235() & RecordId), True) > 0, False, True)

            If Not ValidateEntry Then
                If MsgBox(StringTable.StringAt7325(), MsgBoxStyle.YesNo, StringTable.GetString1067()) = MsgBoxResult.Yes Then
                    Textbox1.Text = CStr(Val(DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.StringAt7326() & _documentCode & StringTable.StringAt7322() & _viewMode & StringTable.StringAt7327(), True)) + 1)
                    ValidateEntry = True
                Else
                    Textbox1.Focus()
                End If
            End If
        End If

        Try
            If ValidateEntry Then
                If CurrentMode = AdminRole Or CurrentMode = ModeSummary Then
                    If RecordId = DataEntry.ImportModule.RecordValues(CInt(IIf(CurrentMode = AdminRole, DataEntry.ImportModule.AdminIndex, DataEntry.ImportModule.SummaryIndex))) And Not chk_NoBnk.Checked Then
                        If MsgBox(StringTable.StringAt7328(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            ValidateEntry = True
                        Else
                            ValidateEntry = False
                            chk_NoBnk.Focus()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

        Try
            If ValidateEntry Then
                If _viewMode = 2 Then
                    Dim tmp As String = TextBox52.HelpValues(1)
                    If tmp.Length = 8 Then
                        tmp = ToolModule.SetDateInShowFormat(tmp)
                    End If
                    If Not DateHelper.IsDateInRange(DatePicker1.Text, tmp, StringTable.GetString1071() & CStr(DataHelpers.RunCounter + 1)) Then
                        ValidateEntry = False
                        DatePicker1.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

        If Not _editingExisting Then
            If CurrentMode = AdminRole Then
                If IIf(chk_NoBnk.Checked, txt_AltRef.Text.Trim, txt_MainRef.Text.Trim) = StringTable.BlankText() And Not cb_PayMth.SelectedIndex = 1 Then
                    If MsgBox(StringTable.StringAt7329(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then cb_PayMth.SelectedIndex = 1
                End If
            End If
            If (cb_DlvyOdr.SelectedIndex = 7 Or cb_DlvyOdr.SelectedIndex = 9) And cb_DlvyMth.SelectedIndex = 1 Then
                If MsgBox(StringTable.StringAt7330(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    cb_DlvyMth.SelectedIndex = 2
                End If
            End If
            If cb_DlvyOdr.SelectedIndex = 2 And cb_DlvyMth.SelectedIndex = 1 Then
                If MsgBox(StringTable.StringAt7331(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    cb_DlvyMth.SelectedIndex = 2
                End If
            End If
            If IncludeMatches Then
                If txt_Extra1.Text.Trim = StringTable.BlankText() And (DateHelper.IsBlankDateValue(dt_Extra.Text) Or txt_Extra2.Text.Trim = StringTable.BlankText()) Then
                    If MsgBox(StringTable.StringAt7332(), MsgBoxStyle.YesNo Or MsgBoxStyle.Information, StringTable.GetString1067()) = MsgBoxResult.Yes Then
                        ctl_Extra.Focus()
                        ValidateEntry = False
                    End If
                End If
            End If
        End If

        If cb_DlvyMth.SelectedIndex = 1 And TextBox082.Value <> 0 Or cb_DlvyMth.SelectedIndex = 2 And TextBox062.Value + TextBox052.Value <> 0 Then MsgBox(StringTable.StringAt7333(), MsgBoxStyle.Information)

        If IIf(chk_NoBnk.Checked, txt_AltRef.Text.Trim, txt_MainRef.Text.Trim) <> StringTable.BlankText() And (txt_SubBnk.Text = StringTable.OptionText() Or txt_SubBnk.Text = StringTable.StringAt7334()) Then
            If MsgBox(StringTable.StringAt7335(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                txt_SubBnk.SelectedIndex = 0
            End If
        End If
    End Function
End Class
End Namespace
