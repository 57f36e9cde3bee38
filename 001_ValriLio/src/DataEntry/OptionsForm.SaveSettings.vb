Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class OptionsForm
    Inherits Form

    Private Function SaveReport() As Boolean
        If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22224, True) = 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22225, True, True, StringTable.GetString0)

        'ACC CODE
        ValueComboBox1.Tag = Val(ReportHelpers.SafeSubstring(ValueComboBox1.Text, 80, 0).Trim)
        ValueComboBox2.Tag = Val(ReportHelpers.SafeSubstring(ValueComboBox2.Text, 80, 0).Trim)
        ValueComboBox3.Tag = Val(ReportHelpers.SafeSubstring(ValueComboBox3.Text, 80, 0).Trim)
        ValueComboBox4.Tag = Val(ReportHelpers.SafeSubstring(ValueComboBox4.Text, 80, 0).Trim)
        ValueComboBox5.Tag = Val(ReportHelpers.SafeSubstring(ValueComboBox5.Text, 80, 0).Trim)
        ValueComboBox6.Tag = Val(ReportHelpers.SafeSubstring(ValueComboBox6.Text, 80, 0).Trim)

        'MENUBAR SIS 7
        Dim Stun1 As String = StringTable.GetString0
        Stun1 &= StringTable.GetString22226 & CStr(AmountBox1.Value) & StringTable.GetString22227 &
            CStr(ModeComboBox1.SelectedIndex) & StringTable.GetString1076 &
            StringTable.GetString22228 & TextField1.Text.Replace("'", "''") & StringTable.GetString22229 & TextField2.Text.Replace("'", "''") & StringTable.GetString1094 &
            StringTable.GetString22230 & TextField3.Text.Trim.Replace("'", "''") & StringTable.GetString22231 & TextField4.Text.Trim.Replace("'", "''") & StringTable.GetString22232 & TextField5.Text.Trim.Replace("'", "''") & StringTable.GetString1094 &
            StringTable.GetString22233 & TextField6.Text.Trim.Replace("'", "''") & StringTable.GetString22234 & TextField7.Text.Trim.Replace("'", "''") & StringTable.GetString1094 &
            StringTable.GetString22235 & TextField8.Text.Trim.Replace("'", "''") & StringTable.GetString22236 & TextField9.Text.Trim.Replace("'", "''") & StringTable.GetString1094 &
            StringTable.GetString22237 & TextField10.Text.Trim.Replace("'", "''") & StringTable.GetString22238 & TextField11.Text.Trim.Replace("'", "''") & StringTable.GetString22239 & TextField12.Text.Trim.Replace("'", "''") & StringTable.GetString1094 &
            StringTable.GetString22240 & CStr(ModeComboBox2.SelectedIndex) & StringTable.GetString22241 & TextField13.Text.Trim.Replace("'", "''") & StringTable.GetString1094
        Stun1 &= StringTable.GetString22242 & TextField14.Text.Replace("'", "''") & StringTable.GetString22243 & CStr(AmountBox2.Value) & StringTable.GetString22244 & TextField15.Text.Trim.Replace("'", "''") & StringTable.GetString1094
        Stun1 += StringTable.GetString22245 & ValueComboBox1.Tag & StringTable.GetString22246 & ValueComboBox2.Tag & StringTable.GetString22247 & ValueComboBox3.Tag & StringTable.GetString22248 & ValueComboBox4.Tag
        'MENU 3
        ValueComboBox7.Tag = Val(ReportHelpers.SafeSubstring(ValueComboBox7.Text, 80, 0).Trim)
        Stun1 += StringTable.GetString22249 & ValueComboBox7.Tag & StringTable.GetString22250 & AmountBox3.Value & StringTable.GetString22251 & ModeComboBox3.SelectedIndex & StringTable.GetString22252 & IIf(OptionCheck1.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22253 & ValueComboBox5.Tag & StringTable.GetString22254 & ValueComboBox6.Tag & StringTable.GetString22255 & IIf(OptionCheck2.Checked, 1, 0)
        'MENU 5
        Stun1 += StringTable.GetString22256 & CStr(ModeComboBox4.SelectedIndex) & StringTable.GetString22257 & IIf(OptionCheck3.Checked, 1, 0) & StringTable.GetString22258 & IIf(OptionCheck4.Checked, 1, 0) & StringTable.GetString22259 & IIf(OptionCheck5.Checked, 1, 0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Stun1, True, True, StringTable.GetString0)
        'MENU 4
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22260 & IIf(OptionCheck6.Checked, 1, 0) & StringTable.GetString22261 & IIf(OptionCheck7.Checked, 1, 0), False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22262 & CStr(ModeComboBox5.SelectedIndex) & StringTable.GetString22263 & IIf(OptionCheck8.Checked, 1, 0) & StringTable.GetString22264 & IIf(OptionCheck9.Checked, 1, 0) & StringTable.GetString8933 & IIf(OptionCheck10.Checked, 1, 0) & StringTable.GetString22265 & ModeComboBox6.SelectedIndex & StringTable.GetString22266 & ModeComboBox7.SelectedIndex & StringTable.GetString22267 & IIf(OptionCheck11.Checked, 1, 0), False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22268 & IIf(OptionCheck12.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22269 & IIf(OptionCheck13.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22270 & IIf(OptionCheck14.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22271 & IIf(GetKeyedCheckBox1.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22272 & IIf(GetCheckBox1.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22273 & GetInputBox1.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22274 & IIf(GetCheckBox72.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22275 & GetInputBox2.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        'MENU 6
        Stun1 = StringTable.GetString22276 & IIf(GetCheckBox2.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059

        If Not GetHelpBox5.Text.Trim = StringTable.GetString0 Then Stun1 &= StringTable.GetString22277 & GetHelpBox5.HelpValues(GetHelpBox5.HelpValues.Length - 1) Else Stun1 &= StringTable.GetString22278

        If Not GetHelpBox4.Text.Trim = StringTable.GetString0 Then Stun1 &= StringTable.GetString22279 & GetHelpBox4.HelpValues(GetHelpBox4.HelpValues.Length - 1) Else Stun1 &= StringTable.GetString22280

        If Not GetHelpBox3.Text.Trim = StringTable.GetString0 Then Stun1 &= StringTable.GetString22281 & GetHelpBox3.HelpValues(GetHelpBox3.HelpValues.Length - 1) Else Stun1 &= StringTable.GetString22282

        If Not GetHelpBox2.Text.Trim = StringTable.GetString0 Then Stun1 &= StringTable.GetString22283 & GetHelpBox2.HelpValues(GetHelpBox2.HelpValues.Length - 1) Else Stun1 &= StringTable.GetString22284

        If Not GetHelpBox1.Text.Trim = StringTable.GetString0 Then Stun1 &= StringTable.GetString22285 & GetHelpBox1.HelpValues(GetHelpBox1.HelpValues.Length - 1) Else Stun1 &= StringTable.GetString22286

        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Stun1, False, True, StringTable.GetString0)
        'MENU 7
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22287 & IIf(GetToggleCheckBox1.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22288 & GetInputBox5.Text.Trim.Replace("'", "''") & StringTable.GetString22289 & GetInputBox4.Text.Trim.Replace("'", "''") & StringTable.GetString22290 & GetInputBox3.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22291 & IIf(GetKeyedCheckBox2.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22292 & IIf(GetCheckBox3.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22293 & GetInputBox6.Value, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22294 & IIf(GetCheckBox5.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22295 & IIf(GetCheckBox4.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22296 & IIf(GetCheckBox6.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22297 & GetInputBox7.Text.Trim.Replace("'", "''") & StringTable.GetString22298 & IIf(GetToggleCheckBox4.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22299 & IIf(GetToggleCheckBox3.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22300 & GetInputBox9.Text.Trim.Replace("'", "''") & StringTable.GetString22301 & GetInputBox8.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22302 & GetInputBox11.Text.Trim.Replace("'", "''") & StringTable.GetString22303 & GetInputBox10.Text.Trim.Replace("'", "''") & StringTable.GetString22304 & IIf(GetCheckBox7.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22305 & GetInputBox12.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22306 & IIf(GetCheckBox9.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22307 & IIf(GetToggleCheckBox5.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22308 & GetInputBox13.Value & StringTable.GetString22309 & IIf(GetCheckBox8.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22310 & IIf(get_SettingCheckBox2.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22311 & IIf(get_SettingCheckBox3.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22312 & CStr(get_InputTextBox1.Value), False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22313 & IIf(get_SettingCheckBox5.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22314 & IIf(get_SettingCheckBox4.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22315 & get_InputTextBox3.Text.Trim.Replace("'", "''") & StringTable.GetString22316 & get_InputTextBox2.Text.Trim.Replace("'", "''") & StringTable.GetString22317 & get_InputTextBox4.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22318 & CStr(get_SelectionComboBox1.SelectedIndex) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22319 & IIf(get_SettingCheckBox7.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22320 & IIf(get_SettingCheckBox6.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22321 & IIf(get_SettingCheckBox8.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, If(StringTable.GetString22322 & CStr(get_SelectionComboBox3.SelectedIndex) & StringTable.GetString22323 & CStr(get_SelectionComboBox2.SelectedIndex), StringTable.GetString0), False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22324 & get_InputTextBox5.Text.Trim.Replace("'", "''") & StringTable.GetString22325 & get_InputTextBox7.Text.Trim.Replace("'", "''") & StringTable.GetString22326 & get_InputTextBox6.Text.Trim.Replace("'", "''") & StringTable.GetString1059, True, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22327 & IIf(get_SettingCheckBox13.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22328 & IIf(get_SettingCheckBox12.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22329 & IIf(get_SettingCheckBox11.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22330 & IIf(get_SettingCheckBox10.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22331 & IIf(get_SettingCheckBox9.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22332 & IIf(get_SettingCheckBox14.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22333 & Val(ReportHelpers.SafeSubstring(get_SelectionComboBox4.Text, 80, 0).Trim), False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22334 & IIf(get_SettingCheckBox15.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22335 & get_InputTextBox9.Text.Trim.Replace("'", "''") & StringTable.GetString22336 & get_InputTextBox8.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22337 & CStr(get_InputTextBox10.Value), False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22338 & IIf(get_ChoiceRadioButton1.Checked, 1, 0), False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22339 & Val(ReportHelpers.SafeSubstring(get_SelectionComboBox5.Text, 80, 0).Trim), False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22340 & IIf(GetSecondaryOption.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22341 & IIf(GetPrimaryOption.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22342 & get_InputTextBox12.Text.Trim.Replace("'", "''") & StringTable.GetString22343 & get_InputTextBox11.Text.Trim.Replace("'", "''") & StringTable.GetString1059, True, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22344 & IIf(GetOption9.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22345 & IIf(GetOption11.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22346 & IIf(GetOption10.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, True, True, StringTable.GetString0)

        Dim StunNew As String = StringTable.GetString0
        Dim Stun1B As String = StringTable.GetString0
        StunNew &= GetValueBox18.Value & StringTable.LazyString1978 & GetValueBox11.Text & StringTable.LazyString1978 & GetValueBox4.Value & StringTable.CachedText1528 &
            GetValueBox17.Value & StringTable.LazyString1978 & GetValueBox10.Text & StringTable.LazyString1978 & GetValueBox3.Value & StringTable.CachedText1528 &
            GetValueBox16.Value & StringTable.LazyString1978 & GetValueBox9.Text & StringTable.LazyString1978 & GetValueBox2.Value & StringTable.CachedText1528 &
            GetValueBox15.Value & StringTable.LazyString1978 & GetValueBox8.Text & StringTable.LazyString1978 & GetValueBox1.Value & StringTable.CachedText1528 &
            GetValueBox14.Value & StringTable.LazyString1978 & GetValueBox7.Text & StringTable.LazyString1978 & GetWebTextbox.Value & StringTable.CachedText1528 &
            GetValueBox12.Value & StringTable.LazyString1978 & GetValueBox6.Text & StringTable.LazyString1978 & GetPhoneTextbox.Value & StringTable.CachedText1528 &
            GetValueBox13.Value & StringTable.LazyString1978 & GetValueBox5.Text & StringTable.LazyString1978 & GetFaxTextbox.Value
        Stun1B = GetTargetTextbox.Value & StringTable.LazyString1978 & GetTaxTextbox.Text & StringTable.LazyString1978 & GetReferenceTextbox.Value & StringTable.CachedText1528 &
            GetReasonTextbox.Value & StringTable.LazyString1978 & GetDiscountTextbox.Text & StringTable.LazyString1978 & GetStateTextbox.Value & StringTable.CachedText1528 &
            GetSourceTextbox.Value & StringTable.LazyString1978 & GetTotalTextbox.Text & StringTable.LazyString1978 & GetOwnerTextbox.Value & StringTable.CachedText1528 &
            GetSignatureTextbox.Value & StringTable.LazyString1978 & GetRateTextbox.Text & StringTable.LazyString1978 & GetDateTextbox.Value & StringTable.CachedText1528 &
            GetEmailTextbox.Value & StringTable.LazyString1978 & GetUnitTextbox.Text & StringTable.LazyString1978 & GetNotesTextbox.Value & StringTable.CachedText1528 &
            GetRemarkTextbox.Value & StringTable.LazyString1978 & GetQuantityTextbox.Text & StringTable.LazyString1978 & GetCodeTextbox.Value & StringTable.CachedText1528 &
            GetContactTextbox.Value & StringTable.LazyString1978 & GetAmountTextbox.Text & StringTable.LazyString1978 & GetDescriptionTextbox.Value & StringTable.CachedText1528 &
            GetBalanceTextbox.Value & StringTable.LazyString1978 & GetNameEntryTextbox.Text & StringTable.LazyString1978 & GetTitleTextbox.Value

        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22347 & IIf(GetOption8.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22348 & IIf(GetActiveCheckBox.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22349 & StunNew.Replace("'", "''") & StringTable.GetString22350 & Stun1B.Replace("'", "''") & StringTable.GetString1059, True, True, StringTable.GetString0)
        Dim selectedId As Integer = 0
        If GetOption12.Checked And Not GetHelpBox13.Text.Trim = StringTable.GetString0 Then selectedId = Val(GetHelpBox13.HelpValues(GetHelpBox13.HelpValues.Length - 1))
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22351 & IIf(GetOption12.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22352 & selectedId, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22353 & IIf(GetOption13.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22354 & IIf(GetOption14.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22355 & IIf(GetOption15.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        If GetOption15.Checked Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22356 & CStr(GetFontDialog1.Font.Size) & StringTable.GetString22357 & GetFontDialog1.Font.Name & StringTable.GetString22358 & IIf(GetFontDialog1.Font.Bold, StringTable.LookupString16920, StringTable.GetString1155) + IIf(GetFontDialog1.Font.Italic, StringTable.GetCachedString11417, StringTable.GetString1155) + IIf(GetFontDialog1.Font.Underline, StringTable.LookupString16922, StringTable.GetString1155) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22359 & IIf(GetOption16.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22360 & IIf(GetOption17.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22361 & IIf(GetOption18.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)

        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22362 & GetTextBox18.Text.Trim.Replace("'", "''") & StringTable.GetString20986 & GetTextBox16.Text.Trim.Replace("'", "''") & StringTable.GetString20987 & GetTextBox14.Text.Trim.Replace("'", "''") & StringTable.GetString20988 & GetTextBox12.Text.Trim.Replace("'", "''") & StringTable.GetString20989 & GetTextBox10.Text.Trim.Replace("'", "''") & StringTable.GetString20990 & GetTextBox08.Text.Trim.Replace("'", "''") & StringTable.GetString20991 & GetTextBox06.Text.Trim.Replace("'", "''") & StringTable.GetString20992 & GetTextBox04.Text.Trim.Replace("'", "''") & StringTable.GetString20993 & GetTextBox02.Text.Trim.Replace("'", "''") & StringTable.GetString20994 & GetValueBox19.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22363 & GetTextBox24.Text.Trim.Replace("'", "''") & StringTable.GetString22364 & GetTextBox23.Text.Trim.Replace("'", "''") & StringTable.GetString22365 & GetTextBox22.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22366 & GetTextBox51.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7780 & GetTextBox50.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7781 & GetTextBox49.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7782 & GetTextBox48.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7783 & GetTextBox47.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7784 & GetTextBox46.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7785 & GetTextBox53.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7786 & GetTextBox52.Text.Trim.Replace("'", "''") & StringTable.GetString22367 & GetTextBox57.Text.Trim.Replace("'", "''") & StringTable.GetString22368 & GetTextBox56.Text.Trim.Replace("'", "''") & StringTable.GetString22369 & GetTextBox55.Text.Trim.Replace("'", "''") & StringTable.GetString22370 & GetTextBox54.Text.Trim.Replace("'", "''") & StringTable.GetString22371 & GetTextBox35.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7792 & GetTextBox33.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22372 & IIf(GetOptionCheckBox2.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22373 & IIf(GetOptionCheckBox1.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22374 & GetTextBox59.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        GetSelectionComboBox1.Tag = Val(ReportHelpers.SafeSubstring(GetSelectionComboBox1.Text, 80, 0).Trim)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22375 & GetSelectionComboBox1.Tag, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22376 & IIf(GetOptionCheckBox3.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22377 & CStr(GetSelectionComboBox2.SelectedIndex), False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22378 & GetInputTextBox5.Text.Trim.Replace("'", "''") & StringTable.GetString22379 & GetInputTextBox4.Text.Trim.Replace("'", "''") & StringTable.GetString22380 & GetInputTextBox3.Text.Trim.Replace("'", "''") & StringTable.GetString22381 & GetInputTextBox2.Text.Trim.Replace("'", "''") & StringTable.GetString1059, True, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22382 & IIf(GetOptionCheckBox5.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22383 & IIf(GetOptionCheckBox4.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22384 & IIf(GetOptionCheckBox6.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22385 & CStr(GetSelectionComboBox3.SelectedIndex), False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22386 & IIf(GetOptionCheckBox8.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22387 & GetInputTextBox9.Text.Trim.Replace("'", "''") & StringTable.GetString22388 & GetInputTextBox8.Text.Trim.Replace("'", "''") & StringTable.GetString22389 & GetInputTextBox7.Text.Trim.Replace("'", "''") & StringTable.GetString22390 & GetInputTextBox6.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22391 & IIf(GetOptionCheckBox10.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22392 & IIf(GetOptionCheckBox9.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22393 & GetInputTextBox10.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22394 & IIf(GetOptionCheckBox11.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22395 & IIf(GetOptionCheckBox12.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22396 & IIf(GetOptionCheckBox13.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22397 & GetInputTextBox11.Text.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22398 & IIf(GetCheckBox02.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22399 & IIf(GetCheckBox01.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22400 & IIf(GetOptionCheckBox14.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22401 & GetTextbox01.Text.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)

        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22402 & CStr(GetComboBox02.SelectedIndex) & StringTable.GetString22403 & GetEntryTextbox16.Text.Replace("'", "''") & StringTable.GetString22404 & GetTextbox15.Text.Replace("'", "''") & StringTable.GetString22405 & GetEntryTextbox14.Text.Replace("'", "''") & StringTable.GetString22406 & GetTextbox13.Text.Replace("'", "''") & StringTable.GetString22407 & GetEntryTextbox12.Text.Replace("'", "''") & StringTable.GetString22408 & GetTextbox11.Text.Replace("'", "''") & StringTable.GetString22409 & GetEntryTextbox10.Text.Replace("'", "''") & StringTable.GetString22410 & GetTextbox09.Text.Replace("'", "''") & StringTable.GetString22411 & GetTextbox07.Text.Replace("'", "''") & StringTable.GetString22412 & GetEntryTextbox08.Text.Replace("'", "''") & StringTable.GetString22413 & GetEntryTextbox06.Text.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22414 & IIf(GetCheckBox03.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22415 & IIf(GetCheckBox04.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22416 & IIf(GetCheckBox05.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22417 & IIf(GetCheckBox07.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22418 & IIf(GetCheckBox06.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22419 & GetTextbox17.Text.Trim.Replace("'", "''") & StringTable.GetString22420 & GetComboBox03.SelectedIndex, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22421 & IIf(GetEnableCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22422 & IIf(GetShowHelpCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)

        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22423 & IIf(GetAutoSaveCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22424 & IIf(GetLogCheck.Checked, StringTable.GetString1018 & CStr(GetFilterTextBox.Value), StringTable.GetText3545) & StringTable.GetString22425 & IIf(GetVerboseCheck.Checked, StringTable.GetString1018 & CStr(GetPathTextBox.Value), StringTable.GetText3545) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22426 & IIf(GetRetryCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22427 & IIf(GetCompactCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22428 & GetCommentTextBox.Text.Replace(StringTable.GetString1059, StringTable.CachedString5502) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22429 & IIf(GetReadOnlyCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22430 & GetNameTextBox.Text.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22431 & IIf(GetConfirmCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22432 & IIf(GetTimestampCheck.Checked, 1, IIf(GetBackupCheck.Checked, 2, 0)), False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22433 & GetSearchTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)

        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22434 & IIf(GetLoopCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22435 & IIf(GetSilentCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        If Not GetHelpBox.Text.Trim = StringTable.GetString0 Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22436 & GetHelpBox.HelpValues(GetHelpBox.HelpValues.Length - 1), False, True, StringTable.GetString0) Else DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22437, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22438 & GetLimitTextBox.Text.Replace("'", "''") & StringTable.GetString22439 & GetOutputTextBox.Text.Replace("'", "''") & StringTable.GetString22440 & GetTagTextBox.Text.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22441 & GetSuffixTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString22442 & GetPrefixTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22443 & IIf(GetTrimCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22444 & IIf(GetDebugCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22445 & IIf(GetWrapCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString22446 & GetServerTextBox.Text.Replace("'", "''") & StringTable.GetString22447 & GetIndexTextBox.Text.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22448 & IIf(GetSecureCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22449 & IIf(GetProxyCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22450 & IIf(GetCacheCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)

        If GetComboBox02.SelectedIndex > 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22438 & GetLanguageTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString22439 & GetThemeTextBox.Text.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22451 & IIf(GetUpdateCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22452 & GetExportTextBox.Text.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22453 & IIf(GetRememberCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)

        Try
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22454 & IIf(GetCheckBox12.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22455 & GetTextbox1.Text.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22456 & IIf(GetCheckBox22.Checked, StringTable.CachedText1210, StringTable.GetString0) & IIf(GetCheckBox32.Checked, StringTable.CachedText1437, StringTable.GetString0) & StringTable.GetString1059, False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.StoredValue1 = GetTextbox3.Text.Trim
            DataHelpers.StoredValue2 = GetTextbox2.Text.Trim
            My.Computer.FileSystem.WriteAllText(DataHelpers.BasePath & StringTable.GetString22457, DataHelpers.FixedWidth(StringTable.GetString22458, 50, " "c) & DataHelpers.FixedWidth(DataHelpers.StoredValue1, 25, " "c) & StringTable.GetString1155 & DataHelpers.FixedWidth(DataHelpers.StoredValue2, 25, " "c), False)
        Catch : End Try
        Try
            DataHelpers.TargetObject(DataHelpers.OptionSlot1) = IIf(GetRadioButton3.Checked, 1, IIf(GetRadioButton2.Checked, 2, IIf(GetRadioButton1.Checked, 4, 3)))
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22459 & DataHelpers.TargetObject(DataHelpers.OptionSlot1), False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.TargetObject(DataHelpers.OptionSlot2) = IIf(GetCheckBox42.Checked, 1, 0)
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22460 & DataHelpers.TargetObject(DataHelpers.OptionSlot2), False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.TargetObject(DataHelpers.OptionSlot3) = IIf(GetCheckBox62.Checked, 1, 0)
            DataHelpers.TargetObject(DataHelpers.OptionSlot4) = IIf(GetCheckBox52.Checked, 1, 0)
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22461 & DataHelpers.TargetObject(DataHelpers.OptionSlot3) & StringTable.GetString22462 & DataHelpers.TargetObject(DataHelpers.OptionSlot4), False, True, StringTable.GetString0)
        Catch : End Try
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22463 & DataHelpers.FixedWidth(GetComboBox01.Text, 10, " "c) & DataHelpers.FixedWidth(GetEntryTextbox04.Text.Trim, 10, " "c).Replace("'", "''") & DataHelpers.FixedWidth(GetEntryTextbox02.Text.Trim, 10, " "c).Replace("'", "''") & DataHelpers.FixedWidth(GetTextbox03.Text.Trim, 50, " "c).Replace("'", "''") & Space(20) & DataHelpers.FixedWidth(GetTextbox7.Text.Trim, 80, " "c).Replace("'", "''") & DataHelpers.FixedWidth(GetTextbox5.Text.Trim, 40, " "c).Replace("'", "''") & DataHelpers.FixedWidth(GetTextbox8.Text.Trim, 30, " "c).Replace("'", "''") & DataHelpers.FixedWidth(GetTextbox9.Text.Trim, 15, " "c).Replace("'", "''") & DataHelpers.FixedWidth(GetComboBox1.Text.Trim, 10, " "c) & DataHelpers.FixedWidth(GetTextbox6.Text.Trim, 10, " "c).Replace("'", "''") & DataHelpers.FixedWidth(GetTextbox4.Text.Trim, 10, " "c).Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)

        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22464 & GetTextbox05.Text.Trim.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        Try
            DataHelpers.StoredFlag1 = GetCheckBox82.Checked
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22465 & IIf(DataHelpers.StoredFlag1, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.StoredFlag2 = GetCheckBox92.Checked
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22466 & IIf(DataHelpers.StoredFlag2, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.GetString0)
        Catch : End Try
        Try
            If GetHelpBox22.Text.Trim = StringTable.GetString0 Then DataHelpers.TargetObject(DataHelpers.OptionSlot5) = 0 Else DataHelpers.TargetObject(DataHelpers.OptionSlot5) = Val(GetHelpBox22.HelpValues(GetHelpBox22.HelpValues.Length - 1))
            If GetHelpBox12.Text.Trim = StringTable.GetString0 Then DataHelpers.TargetObject(DataHelpers.OptionSlot6) = 0 Else DataHelpers.TargetObject(DataHelpers.OptionSlot6) = Val(GetHelpBox12.HelpValues(GetHelpBox12.HelpValues.Length - 1))
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22467 & DataHelpers.TargetObject(DataHelpers.OptionSlot5) & StringTable.StringAt7393 & DataHelpers.TargetObject(DataHelpers.OptionSlot6), False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.TargetObject(DataHelpers.OptionSlot7) = GetTextbox102.Text.Trim
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22468 & CStr(DataHelpers.TargetObject(DataHelpers.OptionSlot7)).Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.TargetObject(DataHelpers.OptionSlot8) = IIf(GetCheckBox10.Checked, StringTable.GetString1018, StringTable.GetString1102)
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22469 & DataHelpers.TargetObject(DataHelpers.OptionSlot8) & StringTable.GetString1059, False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.TargetObject(DataHelpers.OptionSlot9) = IIf(GetCheckBox11.Checked, StringTable.GetString1018, StringTable.GetString1102)
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22470 & DataHelpers.TargetObject(DataHelpers.OptionSlot9) & StringTable.GetString1059, False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.TargetObject(DataHelpers.OptionSlot10) = GetComboBox2.SelectedIndex
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22471 & DataHelpers.TargetObject(DataHelpers.OptionSlot10), False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.TargetObject(DataHelpers.OptionSlot11) = IIf(GetCheckBox122.Checked, StringTable.GetString1018, StringTable.GetString1102)
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22472 & DataHelpers.TargetObject(DataHelpers.OptionSlot11) & StringTable.GetString1059, False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.TargetObject(DataHelpers.OptionSlot12) = IIf(GetCheckBox13.Checked, StringTable.GetString1018, StringTable.GetString1102)
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22473 & DataHelpers.TargetObject(DataHelpers.OptionSlot12) & StringTable.GetString1059, False, True, StringTable.GetString0)
        Catch : End Try
        DataHelpers.TargetObject(DataHelpers.OptionSlot13) = GetQrPathTextBox.Text.Trim
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22474 & CStr(DataHelpers.TargetObject(DataHelpers.OptionSlot13)).Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.GetString0)
        Try
            DataHelpers.TargetObject(DataHelpers.OptionSlot14) = IIf(GetCustEwbCheckBox.Checked, StringTable.GetString1018, StringTable.GetString1102)
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22475 & DataHelpers.TargetObject(DataHelpers.OptionSlot14) & StringTable.GetString1059, False, True, StringTable.GetString0)
        Catch : End Try
        Try
            DataHelpers.TargetObject(DataHelpers.OptionSlot15) = IIf(GetSpTax40CheckBox.Checked, StringTable.GetString1018, StringTable.GetString1102)
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22476 & DataHelpers.TargetObject(DataHelpers.OptionSlot15) & StringTable.GetString1059, False, True, StringTable.GetString0)
        Catch : End Try
    End Function

End Class
End Namespace
