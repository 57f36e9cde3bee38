' Checks the report form's inputs before saving, as a chain of guard clauses. Each failing check
' shows a message box, moves focus to the control at fault and leaves the handler. Only when every
' check passes, and YH_GSMC has a selection past index 0, does it call SaveRecord, set Confirmed
' and rerun OnFormActivated. Any exception is shown to the user as a critical message.
Imports App
Imports App.Forms
Imports Excel = Microsoft.Office.Interop.Excel
Imports myGTOOL
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.Drawing
Namespace App
Partial Public Class ReportForm2
    Inherits System.Windows.Forms.Form
#Region "金蝶k3生成zph"
    ''' <summary>
    ''' Only the first failing rule is reported per click, because every failure ends with Exit Sub.
    ''' </summary>
    Private Sub ValidateAndSave(sender As Object, e As EventArgs)
        Try
            ' In non-alternate mode, the mapped GetCombo4 index is compared with the code parsed
            ' from DatePicker. A mismatch only asks the user, so answering Yes carries on and
            ' answering No aborts.
            If IsAlternate = False And DataHelpers.MapColumnIndex(GetCombo4.SelectedIndex, Localization.StringTable.EmptyValue) <> DataHelpers.ParseCodeSegment(DatePicker.Text, False) Then
                If MsgBox(Localization.StringTable.CachedString5504, vbYesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                    GetCombo4.Focus()
                    Exit Sub
                End If
            End If
            ' This rule applies only once RunCounter reaches 2023 and _hasError is False. YH_GSMC
            ' indices 3 and 8 are then refused outright, with no prompt.
            If DataHelpers.RunCounter >= 2023 And _hasError = False Then
                If YH_GSMC.SelectedIndex = 3 Or YH_GSMC.SelectedIndex = 8 Then
                    MsgBox(Localization.StringTable.GetString1059 & YH_GSMC.Text & Localization.StringTable.CachedString5505)
                    YH_GSMC.Focus()
                    Exit Sub
                End If
            End If

            ' Non-alternate mode checks DatePicker, and checking CheckBox23 skips this check.
            ' Alternate mode checks FirstDate instead.
            If IsAlternate = False And AppUtils.IsInRange(DatePicker.Text) = False And CheckBox23.Checked = False Then
                If MsgBox(Localization.StringTable.CachedString5417 & PeriodHelpers.CurrentYearKey & Localization.StringTable.GetText3694 & PeriodHelpers.NextYearKey & Localization.StringTable.GetText3695, vbYesNo + MsgBoxStyle.Information) = vbYes Then
                    ' The empty Then branch is the pass case. The user's Yes only continues when
                    ' CurrentYearKey's compact form compares greater than the date's compact form;
                    ' otherwise the second message ends the handler.
                    If DateHelper.ToCompactDate(PeriodHelpers.CurrentYearKey) > DateHelper.ToCompactDate(DatePicker.Text) Then
                    Else
                        MsgBox(Localization.StringTable.GetText3696 & PeriodHelpers.NextYearKey & Localization.StringTable.GetStringSlot2593, MsgBoxStyle.Information)
                        DatePicker.Focus()
                        Exit Sub
                    End If
                Else
                    DatePicker.Focus()
                    Exit Sub
                End If
            ElseIf IsAlternate = True And AppUtils.IsInRange(FirstDate.Text) = False Then
                If MsgBox(Localization.StringTable.CachedString5506 & PeriodHelpers.CurrentYearKey & Localization.StringTable.GetText3694 & PeriodHelpers.NextYearKey & Localization.StringTable.GetText3695, vbYesNo + MsgBoxStyle.Information) = vbYes Then
                    If DateHelper.ToCompactDate(PeriodHelpers.CurrentYearKey) > DateHelper.ToCompactDate(FirstDate.Text) Then
                    Else
                        MsgBox(Localization.StringTable.GetText3696 & PeriodHelpers.NextYearKey & Localization.StringTable.GetStringSlot2593, MsgBoxStyle.Information)
                        FirstDate.Focus()
                        Exit Sub
                    End If
                Else
                    FirstDate.Focus()
                    Exit Sub
                End If
            End If


            ' Index 0, or -1 when nothing is selected, skips every rule below and falls to the
            ' Else message.
            If YH_GSMC.SelectedIndex > 0 Then
                ' CheckBox23 waives these required-field checks and the 2017 checks on DatePicker
                ' and DateTimePicker1. It does not waive the TextBox17 or FirstDate checks.
                If NoteTextbox.Text = Localization.StringTable.EmptyValue And CheckBox23.Checked = False Then
                    MsgBox(Localization.StringTable.CachedString5507, MsgBoxStyle.Information)
                    NoteTextbox.Focus()
                    Exit Sub
                End If
                ' This fails only when both DateTextbox and ReferenceTextbox are empty; filling
                ' either one is enough.
                If DateTextbox.Text = Localization.StringTable.EmptyValue And ReferenceTextbox.Text = Localization.StringTable.EmptyValue And CheckBox23.Checked = False Then
                    MsgBox(Localization.StringTable.GetText3698, MsgBoxStyle.Information)
                    DateTextbox.Focus()
                    Exit Sub
                End If
                ' A date is rejected when its month is 4, 5 or 6 and its year is 2017. For
                ' example, 2017-05 is rejected while 2018-05 or 2017-07 passes.
                If (myGTOOL.DateTool.GetMon(DatePicker.Text, False) = 4 Or myGTOOL.DateTool.GetMon(DatePicker.Text, False) = 5 Or myGTOOL.DateTool.GetMon(DatePicker.Text, False) = 6) And myGTOOL.DateTool.GetYear(DatePicker.Text, False) = 2017 And CheckBox23.Checked = False Then
                    MsgBox(Localization.StringTable.GetText3699, MsgBoxStyle.Information)
                    DatePicker.Focus()
                    Exit Sub
                End If
                ' A DateTimePicker1 value that IsBlankDateValue reports as blank is not checked.
                If DateHelper.IsBlankDateValue(DateTimePicker1.Text) = False And ((myGTOOL.DateTool.GetMon(DateTimePicker1.Text, False) = 4 Or myGTOOL.DateTool.GetMon(DateTimePicker1.Text, False) = 5 Or myGTOOL.DateTool.GetMon(DateTimePicker1.Text, False) = 6) And myGTOOL.DateTool.GetYear(DateTimePicker1.Text, False) = 2017) And CheckBox23.Checked = False Then
                    MsgBox(Localization.StringTable.CachedString5508, MsgBoxStyle.Information)
                    DateTimePicker1.Focus()
                    Exit Sub
                End If
                ' This check applies only when YH_GSMC's text equals that cached string.
                If YH_GSMC.Text = Localization.StringTable.GetCachedString2709 And ((myGTOOL.DateTool.GetMon(TextBox17.Text, False) = 4 Or myGTOOL.DateTool.GetMon(TextBox17.Text, False) = 5 Or myGTOOL.DateTool.GetMon(TextBox17.Text, False) = 6) And myGTOOL.DateTool.GetYear(TextBox17.Text, False) = 2017) Then
                    MsgBox(Localization.StringTable.GetText3699, MsgBoxStyle.Information)
                    TextBox17.Focus()
                    Exit Sub
                End If
                If IsAlternate = True And ((myGTOOL.DateTool.GetMon(FirstDate.Text, False) = 4 Or myGTOOL.DateTool.GetMon(FirstDate.Text, False) = 5 Or myGTOOL.DateTool.GetMon(FirstDate.Text, False) = 6) And myGTOOL.DateTool.GetYear(FirstDate.Text, False) = 2017) Then
                    MsgBox(Localization.StringTable.CachedString5509, MsgBoxStyle.Information)
                    FirstDate.Focus()
                    Exit Sub
                End If
                If CheckBox27.Checked = True Then
                    ' The limit depends on DatePicker's date. The amount must be strictly above
                    ' it, so with a limit of 5000 an amount of exactly 5000 is rejected.
                    Dim limit As Integer = GetAmountLimit(DatePicker.Text)
                    If PriceTextbox.Value() <= limit Then
                        MsgBox(Localization.StringTable.CachedString5510 & limit & Localization.StringTable.CachedString5511, MsgBoxStyle.Information)
                        PriceTextbox.Focus()
                        Exit Sub
                    End If
                    ' The trimmed, upper-cased TextBox15 text is compared with a property read by
                    ' late binding from the current settings entry; a match is refused.
                    If TextBox15.Text.Trim.ToUpper = CallByName(DataHelpers.SettingsStore(DataHelpers.SettingsIndex), Localization.StringTable.GetCachedString2859, CallType.Get) Then
                        MsgBox(Localization.StringTable.CachedString5418, MsgBoxStyle.Information)
                        TextBox15.Focus()
                        Exit Sub
                    End If
                    If FirstComboBox.SelectedIndex <> 1 Then
                        MsgBox(Localization.StringTable.CachedString5419, MsgBoxStyle.Information)
                        ' The combo is corrected to index 1 for the user, but the handler still
                        ' exits, so saving needs another click.
                        FirstComboBox.SelectedIndex = 1
                        FirstComboBox.Focus()
                        Exit Sub
                    End If
                End If

                ' If SaveRecord throws, Confirmed is left unchanged and OnFormActivated is not
                ' called. The Catch block then reports the error.
                SaveRecord()
                Confirmed = True
                OnFormActivated(sender, e)
            Else
                MsgBox(Localization.StringTable.CachedString5512, MsgBoxStyle.Information)
                YH_GSMC.Focus()
            End If
        Catch ex As Exception
            ' The form stays open after an error, and no partial state is rolled back here.
            MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub
#End Region

End Class
End Namespace
