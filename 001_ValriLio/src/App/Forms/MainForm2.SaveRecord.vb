Imports System.Data.OleDb
Imports App.Forms2
Imports Localization
Imports Newtonsoft
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome

Imports System.ComponentModel
Imports MessagingToolkit.QRCode
Imports Microsoft.Office.Interop
Imports OpenQA.Selenium.Firefox
Imports OpenQA.Selenium.Support.UI
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Namespace App.Forms
Partial Public Class MainForm2
    Inherits Form

    Private Function SaveRecord(Optional ByVal mainConnection As OleDbConnection = Nothing, Optional ByVal sharedConnection As OleDbConnection = Nothing, Optional ByVal recordId As Integer = 0) As Integer
        If DataHelpers.SaveDisabled = True Then Return 0
        If recordId = 0 Then
            recordId = DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LazyString2009, -1)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.StringEntry10941 & recordId & StringTable.GetString1160 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.GetString1129, True, True, StringTable.GetString1077 & recordId)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LazyString2302 & GetAmountBox1().Value() & StringTable.GetString1121 & recordId, False, True, StringTable.DefaultText)
            If OwnerKey <> DefaultOwnerKey Then
                Try
                    If DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LazyString2221 & recordId, True) = 0 Then
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LazyString2222 & recordId & StringTable.ValuesSuffix, True, True, StringTable.GetString1077 & recordId)
                    Else
                        MsgBox(StringTable.CachedString28330, MsgBoxStyle.Critical)
                    End If
                Catch
                    MsgBox(StringTable.CachedString28331 & Err.Description)
                End Try
            End If

        End If
        If recordId > 0 Then
            Try
                If OwnerKey <> DefaultOwnerKey Then
                    If GetStatusComboBox().SelectedIndex = 1 And GetYearTextBox().Value() > 0 And GetYearTextBox().Value() <= DataHelpers.RunCounter Then
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.CachedString28332 & recordId, False, True, StringTable.DefaultText)
                    Else
                        If DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LazyString2221 & recordId, True) = 0 Then
                            DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LazyString2222 & recordId & StringTable.ValuesSuffix, True, True, StringTable.GetString1077 & recordId)
                        End If
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LazyString2283 & GetKindComboBox().SelectedIndex + 1 & StringTable.LazyString2284 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.GetString1090 & GetKindComboBox().Text & StringTable.GetString1135 & recordId, True, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.ResourceString14097 & GetDetailsHelpBox().Text.Replace("'", "''") & StringTable.StringEntry10760 & GetHelpBox().Text.Replace("'", "''") & StringTable.StringEntry10761 & GetDetailsHelpBox().HelpValues(2) & StringTable.StringEntry10762 & GetHelpBox().HelpValues(2) & StringTable.GetString1046 & recordId, True, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.StringAt12441 & GetParentField().Text.Replace("'", "''") & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.UpdatePrefix1 & GetTitleField().Text.Replace("'", "''") & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.StringAt12442 & GetListComboBox().Text & StringTable.StringEntry10765 & GetListComboBox().SelectedIndex & StringTable.GetString1046 & recordId, False, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28333 & IIf(GetSignComboBox().SelectedIndex + 1 = BalanceTools.BackupPrefix, -1, 1) * GetAmountBox3().Value() & StringTable.GetString1046 & recordId, False, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.ResourceString14187 & IIf(GetActiveCheckBox().Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.StringAt12443 & GetGroupField().Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.StringAt12444 & GetDetailTextBox8().Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LookupString28334 & GetSearchBox().Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & ProfileId, False, True, StringTable.DefaultText)
                        Try
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14197 & GetSearchBox().Text.Trim.Replace("'", "''") & StringTable.ResourceString14193 & ProfileId, False, True, StringTable.DefaultText)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14198 & GetSearchBox().Text.Trim.Replace("'", "''") & StringTable.ResourceString14193 & ProfileId, False, True, StringTable.DefaultText)
                        Catch
                        End Try
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.StringEntry10953 & GetDatePicker1().SetDateInSaveFormat & StringTable.GetString1135 & recordId, False, True, StringTable.DefaultText)
                        DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28335 & IIf(GetAltOptionRadioButton().Checked, StringTable.LookupString28336, IIf(GetOptionRadioButton().Checked, StringTable.CachedText1310, StringTable.DefaultText)) & StringTable.GetString1135 & recordId, False, True, StringTable.DefaultText)
                        If DataHelpers.SettingsStore(DataHelpers.SettingKey) = 2 Then
                            DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28337 & GetAmountBox2().Value() & StringTable.LazyString2267 & GetTextBox1().Value() & StringTable.LookupString28338 & GetNoteTextBox().Text.Trim.Replace("'", "''") & StringTable.GetString1135 & recordId, False, True, StringTable.DefaultText)
                        End If
                        BalanceTools.GetTotal(recordId)
                    End If
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28339 & GetKindComboBox().SelectedIndex + 1 & StringTable.LazyString2284 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.GetString1090 & GetKindComboBox().Text & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28341 & GetKindComboBox().SelectedIndex + 1 & StringTable.LazyString2284 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.GetString1090 & GetKindComboBox().Text & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28342 & GetKindComboBox().SelectedIndex + 1 & StringTable.JoinText1 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.JoinText2 & GetKindComboBox().Text & StringTable.LookupString28343 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28344 & GetKindComboBox().SelectedIndex + 1 & StringTable.LookupString28345 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.JoinText3 & GetKindComboBox().Text & StringTable.LookupString28346 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28347 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.JoinText2 & GetKindComboBox().Text & StringTable.LookupString28348 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28349 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.JoinText3 & GetKindComboBox().Text & StringTable.LookupString28346 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28350 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28351 & GetTitleField().Text.Trim.Replace("'", "''") & StringTable.ResourceString14192 & GetGroupField().Text.Trim.Replace("'", "''") & StringTable.ResourceString14193 & recordId, False, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28352 & GetDetailTextBox8().Text.Trim.Replace("'", "''") & StringTable.ResourceString14193 & recordId, False, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28353 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28354 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28355 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.StringAt7348 & GetParentField().Text.Trim.Replace("'", "''") & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28356 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28357 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28358 & GetTitleField().Text.Trim.Replace("'", "''") & StringTable.ResourceString14192 & GetGroupField().Text.Trim.Replace("'", "''") & StringTable.ResourceString14193 & recordId, False, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28359 & GetDetailTextBox8().Text.Trim.Replace("'", "''") & StringTable.ResourceString14193 & recordId, False, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28360 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28354 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28361 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.StringAt7348 & GetParentField().Text.Trim.Replace("'", "''") & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28362 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28357 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28363 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28364 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28365 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28366 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28367 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28357 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28368 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28369 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28370 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28354 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28371 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.StringAt7348 & GetParentField().Text.Trim.Replace("'", "''") & StringTable.LookupString28372 & GetGroupField().Text.Trim.Replace("'", "''") & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28373 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28357 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28374 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28354 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28375 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.StringAt7348 & GetParentField().Text.Trim.Replace("'", "''") & StringTable.LookupString28372 & GetGroupField().Text.Trim.Replace("'", "''") & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28376 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28357 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28377 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28354 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28378 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.StringAt7348 & GetParentField().Text.Trim.Replace("'", "''") & StringTable.LookupString28372 & GetGroupField().Text.Trim.Replace("'", "''") & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28379 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28357 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28380 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28354 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28381 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.StringAt7348 & GetParentField().Text.Trim.Replace("'", "''") & StringTable.LookupString28372 & GetGroupField().Text.Trim.Replace("'", "''") & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28382 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28357 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28383 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.GetString1090 & GetKindComboBox().Text & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28384 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28340 & recordId, True, True, StringTable.DefaultText)
                    DataHelpers.ExecuteNonQuery(sharedConnection, StringTable.LookupString28385 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LookupString28357 & recordId, True, True, StringTable.DefaultText)
                Else
                    DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28386 & MainForm.GetInstance().CurrentKey & StringTable.GetString1121 & recordId, False, True, StringTable.DefaultText)
                End If
            Catch
                MsgBox(StringTable.LookupString28387 & Err.Description)
            End Try
            Dim sql As String = StringTable.DefaultText
            sql = StringTable.LookupString28388 & GetCodeTextBox().Text.Trim.Replace("'", "''") & StringTable.LazyString2233 & GetKindComboBox().SelectedIndex + 1 & StringTable.LazyString2234 & GetAmountBox2().Value() & ""
            sql &= StringTable.LazyString2235 & GetDetailTextBox1().Text.Trim.Replace("'", "''") & StringTable.JoinText4 & GetComboBox1().Text.Trim.Replace("'", "''") & StringTable.JoinText5 & GetDetailTextBox2().Text.Trim.Replace("'", "''") & StringTable.GetString1059
            sql &= StringTable.LazyString2237 & GetDetailsHelpBox().HelpValues(2) & StringTable.LazyString2238 & GetHelpBox().HelpValues(2)
            sql &= StringTable.LazyString2239 & GetDetailTextBox3().Text.Trim.Replace("'", "''") & StringTable.GetString1059
            sql &= StringTable.LazyString2240 & GetParentField().Text.Trim.Replace("'", "''") & StringTable.JoinText6 & GetGroupField().Text.Trim.Replace("'", "''") & StringTable.JoinText7 & GetDetailTextBox4().Text.Trim.Replace("'", "''") & StringTable.GetString1059
            sql &= StringTable.LazyString2241 & GetTextBox2().Text.Replace("'", "''") & StringTable.LazyString2243 & GetDetailTextBox5().Text.Trim.Replace("'", "''") & StringTable.GetString1059
            sql &= StringTable.LazyString2244 & GetDetailTextBox6().Text.Replace("'", "''") & StringTable.JoinText8 & GetDetailTextBox7().Text.Replace("'", "''") & StringTable.GetString1059
            sql &= StringTable.LazyString2246 & GetDetailTextBox8().Text.Trim.Replace("'", "''") & StringTable.JoinText9 & GetDetailTextBox10().Text.Trim.Replace("'", "''") & StringTable.GetString1059
            sql &= StringTable.LazyString2247 & GetField1().Text.Replace("'", "''") & StringTable.LazyString2249 & GetField2().Text.Replace("'", "''") & StringTable.GetString1059
            sql &= StringTable.LazyString2251 & GetDatePicker2().SetDateInSaveFormat & StringTable.LazyString2253 & GetDetailTextBox11().Text.Replace("'", "''") & StringTable.GetString1059
            sql &= StringTable.LazyString2255 & GetDatePicker3().SetDateInSaveFormat & StringTable.LazyString2257 & GetDetailTextBox12().Text.Replace("'", "''") & StringTable.GetString1059
            sql &= StringTable.LazyString2259 & GetDetailTextBox9().Text.Trim.Replace("'", "''") & StringTable.LazyString2260 & GetKindComboBox().Text & StringTable.GetString1059
            sql &= StringTable.LazyString2261 & GetDetailsHelpBox().Text.Replace("'", "''") & StringTable.LazyString2262 & GetHelpBox().Text.Replace("'", "''") & StringTable.GetString1059
            sql &= StringTable.LazyString2263 & GetDetailTextBox13().Text.Replace("'", "''") & StringTable.LazyString2265 & GetSecondaryTextBox().Text.Replace("'", "''") & StringTable.GetString1059
            sql &= StringTable.LazyString2267 & GetTextBox1().Value() & StringTable.LazyString2269 & GetDatePicker4().SetDateInSaveFormat & StringTable.GetString1059
            sql &= StringTable.LazyString2271 & GetDetailTextBox14().Text.Replace("'", "''") & StringTable.LazyString2273 & GetTextBox3().Text.Trim.Replace("'", "''") & StringTable.GetString1059
            sql &= StringTable.LazyString2275 & GetDatePicker5().SetDateInSaveFormat & StringTable.LazyString2277 & GetDetailTextBox15().Text.Replace("'", "''") & StringTable.GetString1059
            sql += StringTable.LazyString2279 & IIf(GetStatusComboBox().SelectedIndex = 1, StringTable.GetString1018, StringTable.GetString1102) & StringTable.LazyString2281 & GetYearTextBox().Text & StringTable.GetString1059
            sql &= StringTable.GetString1121 & recordId
            DataHelpers.ExecuteNonQuery(mainConnection, sql, True, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.UpdatePrefix2 & GetField3().Text & StringTable.LazyString2285 & GetNoteTextBox().Text.Trim.Replace("'", "''") & StringTable.LazyString2287 & GetTitleField().Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LazyString2292 & GetField4().Text.Replace("'", "''") & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString23431 & GetAmountBox4().Value() & StringTable.GetString1046 & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28389 & GetField5().Text.Replace("'", "''") & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28390 & GetAmountBox5().Value() & StringTable.GetString1046 & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LazyString2294 & GetLevelComboBox().SelectedIndex & StringTable.LazyString2296 & Val(GetField6().Text) & StringTable.GetString1121 & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28391 & IIf(GetActiveCheckBox().Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)

            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LazyString2288 & GetListComboBox().SelectedIndex & StringTable.LazyString2290 & GetListComboBox().Text & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28392 & GetMethodComboBox().SelectedIndex & StringTable.GetString1121 & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28393 & GetAmountBox6().Value() & StringTable.GetString1121 & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.UpdatePrefix3 & GetDatePicker6().SetDateInSaveFormat & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28394 & IIf(GetEnableCheckBox().Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1135 & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28395 & GetRegionComboBox().Text.Replace("'", "''") & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)
            DataHelpers.ExecuteNonQuery(mainConnection, StringTable.StringAt12486 & GetDate1().SetDateInSaveFormat & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)

            If DataHelpers.RunCounter >= 2023 Then
                DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28396 & GetTextBox32().Text.Replace("'", "''") & StringTable.StringAt7370 & GetComboBox22().Text.Trim.Replace("'", "''") & StringTable.StringAt7371 & GetTextBox42().Text.Trim.Replace("'", "''") & StringTable.LookupString28397 & GetComboBox32().Text.Trim.Replace("'", "''") & StringTable.StringAt7373 & GetComboBox42().Text.Trim.Replace("'", "''") & StringTable.StringAt7374 & GetTextBox22().Text.Trim.Replace("'", "''") & StringTable.LookupString28398 & GetComboBox12().Text.Trim & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionSet.connectionString, StringTable.LookupString28399 & GetMaskedInput().Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & ProfileId, False, True, StringTable.DefaultText)
            End If

            DataHelpers.ExecuteNonQuery(ConnectionSet.connectionString, StringTable.LookupString28400 & GetSearchBox().Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & ProfileId, False, True, StringTable.DefaultText)

            If GetKindComboBox().SelectedIndex = BalanceTools.Choice29 - 1 Or GetKindComboBox().SelectedIndex = BalanceTools.Choice38 - 1 Then
                DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28401 & GetItemComboBox().Text.Trim.Replace("'", "''") & StringTable.GetString1135 & recordId, False, True, StringTable.DefaultText)
                If GetItemComboBox().Items.IndexOf(GetItemComboBox().Text.Trim) > -1 And Val(GetCategoryComboBox().Text) > 0 Then
                    DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28402 & Val(GetCategoryComboBox().Text) & StringTable.GetString1121 & recordId, False, True, StringTable.DefaultText)
                Else
                    DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28403 & recordId, False, True, StringTable.DefaultText)
                End If
                DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28404 & GetValueTextBox().Value() & StringTable.GetString1046 & recordId, False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LazyString2300 & GetDetailTextBox16().Text.Replace("'", "''") & StringTable.GetString1135 & recordId, False, True, StringTable.DefaultText)
            Else

                DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28403 & recordId, False, True, StringTable.DefaultText)
            End If

            Try

                Dim gridText As String = StringTable.DefaultText
                For row As Integer = 0 To GetResultsGrid().RowCount - 1
                    If row > 0 Then gridText &= StringTable.LazyString1978
                    gridText &= DataHelpers.FixedWidth(CStr(GetResultsGrid().Item(StringTable.CachedString28251, row).Value), 10, " "c) & DataHelpers.FixedWidth(CStr(GetResultsGrid().Item(StringTable.CachedString28253, row).Value), 10, " "c) & DataHelpers.FixedWidth(CStr(GetResultsGrid().Item(StringTable.CachedString28255, row).Value), 10, " "c) & DataHelpers.FixedWidth(CStr(GetResultsGrid().Item(StringTable.CachedString28250, row).Value), 20, " "c) & DataHelpers.FixedWidth(CStr(GetResultsGrid().Item(StringTable.CachedString28252, row).Value), 50, " "c) & DataHelpers.FixedWidth(CStr(GetResultsGrid().Item(StringTable.CachedString28247, row).Value), 100, " "c) & DataHelpers.FixedWidth(CStr(GetResultsGrid().Item(StringTable.CachedString28248, row).Value), 50, " "c)
                Next
                DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28405 & gridText.Replace("'", "''") & StringTable.GetString1135 & recordId, False, True, StringTable.DefaultText)
            Catch
                MsgBox(StringTable.LookupString28406 & Err.Description)
            End Try
            If OwnerKey <> DefaultOwnerKey Then
                Dim firstHelpId As Integer = 0
                Dim secondHelpId As Integer = 0
                Try
                    Try
                        firstHelpId = GetHelpBox1().HelpValues(GetHelpBox1().HelpValues.Length - 1)
                    Catch
                    End Try
                    Try
                        secondHelpId = GetHelpBox2().HelpValues(GetHelpBox2().HelpValues.Length - 1)
                    Catch
                    End Try
                Catch
                    MsgBox(StringTable.LookupString28407 & Err.Description)
                End Try
                DataHelpers.ExecuteNonQuery(mainConnection, StringTable.CachedString14967 & IIf(GetCheckBox2().Checked, 1, 0) & StringTable.CachedString14968 & firstHelpId & StringTable.CachedString14970 & GetTextBox5().Value() & StringTable.CachedString14971 & secondHelpId & StringTable.CachedString14973 & GetTextBox4().Value() & StringTable.CachedString14974 & IIf(GetCheckBox4().Checked, 1, 0) & StringTable.CachedString14975 & IIf(GetCheckBox3().Checked, 1, 0) & StringTable.GetString1121 & recordId, False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(mainConnection, StringTable.CachedString14976 & GetHelpBox2().Text.Replace("'", "''") & StringTable.CachedString14977 & GetHelpBox1().Text.Replace("'", "''") & StringTable.GetString1135 & recordId, False, True, StringTable.DefaultText)
                Try
                    If GetHelpBox12().Text.Trim <> StringTable.DefaultText Then
                        DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28408 & GetHelpBox12().HelpValues(GetHelpBox12().HelpValues.Length - 1) & StringTable.GetString1046 & recordId, False, True, StringTable.DefaultText)
                    Else
                        DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28409 & recordId, False, True, StringTable.DefaultText)
                    End If
                Catch
                End Try
                If GetLinkHelpBox().Text.Trim <> StringTable.DefaultText Then
                    DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28410 & GetLinkHelpBox().HelpValues(GetLinkHelpBox().HelpValues.Length - 1) & StringTable.GetString1046 & recordId, False, True, StringTable.DefaultText)
                Else
                    DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28411 & recordId, False, True, StringTable.DefaultText)
                End If
                DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28412 & GetDetailTextBox17().Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & recordId, False, True, StringTable.DefaultText)

                Try
                    DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28413 & GetDetailTextBox18().Text.Trim.Replace("'", "''") & StringTable.LookupString28414 & CounterThree & StringTable.GetString1046 & recordId, False, True, StringTable.DefaultText)
                Catch
                    MsgBox(StringTable.LookupString28415 & Err.Description)
                End Try


                Try
                    Dim gridText2 As String = StringTable.DefaultText
                    For row2 As Integer = 0 To GetResultsGrid().RowCount - 1
                        If row2 > 0 Then gridText2 &= StringTable.LazyString1978
                        gridText2 &= DataHelpers.FixedWidth(CStr(GetResultsGrid().Item(StringTable.CachedString28251, row2).Value), 10, " "c) & DataHelpers.FixedWidth(CStr(GetResultsGrid().Item(StringTable.CachedString28250, row2).Value), 20, " "c) & DataHelpers.FixedWidth(CStr(GetResultsGrid().Item(StringTable.CachedString28252, row2).Value), 50, " "c) & DataHelpers.FixedWidth(CStr(GetResultsGrid().Item(StringTable.CachedString28247, row2).Value), 100, " "c) & DataHelpers.FixedWidth(CStr(GetResultsGrid().Item(StringTable.CachedString28248, row2).Value), 50, " "c)
                    Next

                    DataHelpers.ExecuteNonQuery(mainConnection, StringTable.LookupString28405 & gridText2.Replace("'", "''") & StringTable.GetString1135 & recordId, False, True, StringTable.DefaultText)
                Catch
                    MsgBox(StringTable.LookupString28416 & Err.Description)
                End Try

            End If
        End If
        Return recordId
    End Function

End Class
End Namespace
