Imports System.Runtime.InteropServices
Imports Newtonsoft.Json
Imports System.Data.OleDb
Imports OpenQA.Selenium
Imports System.Net.Mail
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits Form
    Private Sub SaveButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If ValidateAndSaveEntry() = False Then Exit Sub
        If HasPrinted = True Then
            FillGridRow(0, Nothing, -1)
            OnCloseClick(sender, e)
        Else
            _isVatApplied = True
            SaveClicked(sender, e)
        End If
    End Sub
    Private Sub SaveSettings(ByVal recordId As Integer, Optional ByVal year As Integer = 2015)
        Dim flag As Boolean = True
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1162() & IIf(GetOption2.Checked = True, 1, 0) & StringTable.GetString1163() & IIf(GetCheckBoxSix.Checked = True, 1, 0) & StringTable.GetString1164() & IIf(GetCheckBoxFive.Checked = True, 1, 0) & StringTable.GetString1076() & StringTable.GetString1165() & IIf(GetCheckBoxFour.Checked = True, 1, 0) & StringTable.GetString1166() & IIf(GetCheckBoxThree.Checked = True, 1, 0) & StringTable.GetString1167() & IIf(GetCheckBoxTwo.Checked = True, 1, 0) & StringTable.GetString1076() & StringTable.GetString1168() & IIf(GetOption9.Checked = True, 1, 0) & StringTable.GetString1169() & IIf(GetOption8.Checked = True, 1, 0) & StringTable.GetString1170() & IIf(GetOption7.Checked = True, 1, 0) & StringTable.GetString1076() & StringTable.GetString1171() & IIf(GetOption6.Checked = True, 1, 0) & StringTable.GetString1172() & IIf(GetFlag17.Checked = True, 1, 0) & StringTable.GetString1100() & recordId, True, True, StringTable.DefaultText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1173() & IIf(GetOption3.Checked = True, 1, 0) & StringTable.GetString1174() & IIf(GetFlag16.Checked = True, 1, 0) & StringTable.GetString1175() & IIf(GetFlag15.Checked = True, 1, 0) & StringTable.GetString1076() & StringTable.GetString1176() & IIf(GetFlag14.Checked = True, 1, 0) & StringTable.GetString1177() & IIf(GetFlag13.Checked = True, 1, 0) & StringTable.GetString1178() & IIf(GetFlag12.Checked = True, 1, 0) & StringTable.GetString1076() & StringTable.GetString1179() & IIf(GetFlag11.Checked = True, 1, 0) & StringTable.GetString1180() & IIf(GetFlag10.Checked = True, 1, 0) & StringTable.CachedText1181() & IIf(GetFlag9.Checked = True, 1, 0) & StringTable.GetString1076() & StringTable.CachedText1182() & IIf(GetOption6.Checked = True, 1, 0) & StringTable.GetString1076() & StringTable.CachedText1183() & IIf(GetFlag7.Checked = True, 1, 0) & StringTable.GetString1100() & recordId, True, True, StringTable.DefaultText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1184() & IIf(GetOption5.Checked = True, 1, 0) & StringTable.CachedText1185() & IIf(GetFlag6.Checked = True, 1, 0) & StringTable.CachedText1186() & IIf(GetFlag5.Checked = True, 1, 0) & StringTable.CachedText1187() & IIf(GetFlag4.Checked = True, 1, 0) & StringTable.CachedText1188() & GetAuxTextbox.Value & StringTable.GetString1100() & recordId, True, True, StringTable.DefaultText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1189() & IIf(GetOption4.Checked = True, 1, 0) & StringTable.CachedText1190() & IIf(GetFlag3.Checked = True, 1, 0) & StringTable.CachedText1191() & IIf(GetFlag2.Checked = True, 1, 0) & StringTable.CachedText1192() & IIf(GetFlag1.Checked = True, 1, 0) & StringTable.CachedText1193() & GetSearchCombo.Text.Replace("'", "''") & StringTable.GetString1107() & recordId, True, True, StringTable.DefaultText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1194() & IIf(GetMainToggle.Checked, 1, 0) & StringTable.CachedText1195() & GetEntryTextbox.Value & StringTable.GetString1100() & recordId, True, True, StringTable.DefaultText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1196() & IIf(GetOption1.Checked, 1, 0) & StringTable.CachedText1197() & GetTextBoxOne.Text.Replace("'", "''") & StringTable.GetString1107() & recordId, True, True, StringTable.DefaultText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1198() & GetFilterCombo.Text.Replace("'", "''") & StringTable.GetString1107() & recordId, True, True, StringTable.DefaultText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1199() & GetTextBoxThree.Text.Replace("'", "''") & StringTable.GetString1107() & recordId, False, True, StringTable.DefaultText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1200() & IIf(GetCheckBoxSeventeen.Checked = True, StringTable.GetString1018, IIf(GetLabelEleven.Text = StringTable.CachedText1201, StringTable.MatchedText, StringTable.GetString1102)) & StringTable.CachedText1202() & IIf(GetCheckBoxSixteen.Checked = True, StringTable.GetString1018, IIf(GetLabelFourteen.Text = StringTable.CachedText1201, StringTable.MatchedText, StringTable.GetString1102)) & StringTable.GetString1107() & recordId, False, True, StringTable.DefaultText)
        If DataHelpers.currentPeriod >= 2019 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1203() & IIf(GetCheckBoxSixteen.Checked = True, StringTable.GetString1018, IIf(ExtraTextBox1.Text = StringTable.CachedText1201, StringTable.MatchedText, StringTable.GetString1102)) & StringTable.GetString1107() & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1204() & IIf(GetEnableCheckBox.Checked = True, StringTable.GetString1018, IIf(ExtraTextBox2.Text = StringTable.CachedText1201, StringTable.MatchedText, StringTable.GetString1102)) & StringTable.GetString1107() & recordId, False, True, StringTable.DefaultText)
        End If
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1205 & year & StringTable.GetString1100 & recordId, False, True, StringTable.DefaultText)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1206 & _currentMode & StringTable.CachedText1207 & IIf(FirstCheckBox.Checked = True, StringTable.GetString1018, StringTable.DefaultText) & StringTable.GetString1107() & recordId, False, True, StringTable.DefaultText)
        Try
            Dim firstChoice As String
            Dim secondChoice As String
            firstChoice = StringTable.DefaultText
            If FirstRadioButton.Checked = True Then
                firstChoice = StringTable.CachedText1208
            ElseIf ThirdRadioButton.Checked = True Then
                firstChoice = StringTable.CachedText1209
            ElseIf SecondRadioButton.Checked = True Then
                firstChoice = StringTable.CachedText1210
            End If

            secondChoice = StringTable.DefaultText
            If FourthRadioButton.Checked = True Then
                secondChoice = StringTable.CachedText1208
            ElseIf SixthRadioButton.Checked = True Then
                secondChoice = StringTable.CachedText1209
            ElseIf FifthRadioButton.Checked = True Then
                secondChoice = StringTable.CachedText1210
            ElseIf GetRadioButton1.Checked = True Then
                secondChoice = StringTable.CachedText1211
            End If

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1212() & FirstTextBox.Value & StringTable.CachedText1213() & firstChoice & StringTable.GetString1107() & recordId, True, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1214() & SecondTextBox.Value & StringTable.CachedText1215() & secondChoice & StringTable.GetString1107() & recordId, True, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1216() & ThirdTextBox.Value & StringTable.GetString1100() & recordId, True, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1217() & ExtraTextBox1.Text.Replace("'", "''") & StringTable.GetString1107() & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1218() & ExtraTextBox2.Text.Replace("'", "''") & StringTable.GetString1107() & recordId, False, True, StringTable.DefaultText)
        Catch ex As Exception
        End Try

    End Sub
End Class

End Namespace
