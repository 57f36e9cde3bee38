' Saves one registration entry, taking one of two paths chosen by DataSyncModule.IsOnline, plus a
' few small form handlers. SaveClick first checks required fields in a fixed order. On the online
' path, it joins the fields into one delimited string for UpdateService2.LaunchUpdater, reads the
' record number back from a '?'-separated file, and writes an encoded copy under the startup
' folder. On the offline path, it runs extra checks when a doctor type is chosen, stores key/value
' pairs through RecordWriter, and writes an encoded copy to the temp folder. Both paths compare
' the resulting number with txtPriName to pick which message to show, then call ResetFields, with
' e_showbox visible while the work runs.
Imports mySWTOOL.melraRel
Imports mySWTOOL.MyGTools
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports Localization

Namespace App.Forms
Partial Public Class RegistrationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' File name that the encoded form record is written to. The online path places it under
    ''' Application.StartupPath and the offline path under DataHelpers.TempFolderPath, each time
    ''' joined with the GetString1043 text.
    ''' </summary>
    Private FILEWRITEOPDHISTORY As String

    ''' <summary>
    ''' Validates the form, then saves it by the online or offline route, reports the record number
    ''' and clears the fields. Everything runs on the UI thread, so e_showbox is shown first and
    ''' hidden at the end. The cleanup block after the main If runs after a failed first-stage check
    ''' too. Only the offline Exit Sub skips both that cleanup and the final hide.
    ''' </summary>
    Private Sub SaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Only the offline branch reads this flag. Its own checks can set it to False, which makes
        ' the method return before anything is saved.
        Dim form_status As Boolean = True

        ' Shown before validation, so a failing check leaves it visible until the last line of the
        ' method hides it.
        e_showbox.Visible = True

        'checkblank
        If txtPreName.Text.Trim = StringTable.CommonText() Then
            MsgBox(StringTable.GetCachedText12720(), MsgBoxStyle.Information)
            txtPreName.Focus()
        ElseIf txtName.Text.Trim = StringTable.CommonText() And cboPreName.Enabled = True Then
            MsgBox(StringTable.GetCachedString26849(), MsgBoxStyle.Information)
            txtName.Focus()
        ElseIf txtSurname.Text.Trim = StringTable.CommonText() Then
            MsgBox(StringTable.GetCachedText12721(), MsgBoxStyle.Information)
            txtSurname.Focus()
        ElseIf cboBloodGroup.Text.Trim = StringTable.CommonText() Then
            MsgBox(StringTable.GetCachedText12722(), MsgBoxStyle.Information)
            cboBloodGroup.Focus()
        ElseIf txtTitle.Text.Trim = StringTable.CommonText() Then
            MsgBox(StringTable.GetCachedText12723(), MsgBoxStyle.Information)
            txtTitle.Focus()
        ElseIf txtEmployeeId.Text.Trim = StringTable.CommonText() Then
            MsgBox(StringTable.GetCachedString26850(), MsgBoxStyle.Information)
            txtEmployeeId.Focus()
        ElseIf txtTitle.Text.Trim.IndexOf(StringTable.StringAt7183()) <= 0 Or txtTitle.Text.Trim.IndexOf(StringTable.CachedText1457()) <= 0 Then
            MsgBox(StringTable.GetCachedText12724(), MsgBoxStyle.Information)
            txtTitle.Focus()
        ElseIf txtMainDiagnosis.Text.Trim = StringTable.CommonText() Then
            MsgBox(StringTable.GetCachedText12725(), MsgBoxStyle.Information)
            txtMainDiagnosis.Focus()
        ElseIf txtMainDiagnosis.Text.Trim.Length <> 10 Then
            MsgBox(StringTable.GetCachedText12726(), MsgBoxStyle.Information)
            txtMainDiagnosis.Focus()
        ElseIf (cboQcCode.Text.Trim = StringTable.CommonText() Or cboQcCode.Text.Trim = StringTable.CompareText()) And cboPreName.Enabled = True Then
            MsgBox(StringTable.GetCachedString26851(), MsgBoxStyle.Information)
            cboQcCode.Focus()
        ElseIf DateHelper.IsBlankDateValue(MsgAppointments.Text) = True Then
            MsgBox(StringTable.DateMessageText(), MsgBoxStyle.Information)
            MsgAppointments.Focus()
        ElseIf txtICD9.Text.Trim = StringTable.CommonText() And cboPreName.Enabled = True Then
            MsgBox(StringTable.GetCachedString26852(), MsgBoxStyle.Information)
            txtICD9.Focus()
        Else

            ' Update forces an immediate repaint, so the box appears on screen before the long
            ' save work blocks the UI thread. Display errors are ignored so they cannot stop the
            ' save.
            Try
                e_showbox.Visible = True
                e_showbox.BringToFront()
                e_showbox.Update()
            Catch ex As Exception

            End Try

            ' Picks the save route: online sends the data through UpdateService2, while offline
            ' writes it through RecordWriter after extra checks.
            If DataSyncModule.IsOnline Then
                Dim m_rpParameterValue As String = StringTable.CommonText()
                Dim m_rs_appodate_wait As String = MsgAppointments.Text
                ' Builds a second date one month later from fixed positions: day in characters 1-2,
                ' month in characters 4-5, year in characters 7-10. Month 12 rolls into month 01
                ' of the next year, and a day past the end of that month becomes its last day.
                ' Val gives 0 for non-digits, which yields month "01".
                Dim m_wait_next As Date = DateSerial(CInt(Val(Mid(m_rs_appodate_wait, 7, 4))), CInt(Val(Mid(m_rs_appodate_wait, 4, 2))) + 1, 1)
                ' Worked case: day 31 with month 01 gives next month 02, and DaysInMonth caps the
                ' day to 28, or 29 in a leap year.
                Dim m_wait_day As Integer = Math.Min(CInt(Val(Mid(m_rs_appodate_wait, 1, 2))), Date.DaysInMonth(m_wait_next.Year, m_wait_next.Month))
                ' Day and month are padded to two characters with '0' and joined with
                ' GetString1125; the year is used as DateSerial produced it.
                Dim m_rs_appodate_wait_sub As String = TextFormatter.PadText(m_wait_day.ToString(), 2, "0"c) + StringTable.GetString1125() + TextFormatter.PadText(m_wait_next.Month.ToString(), 2, "0"c) + StringTable.GetString1125() + m_wait_next.Year.ToString()
                Dim m_RE_INVESTIGATION As String = StringTable.FixedText()
                ' Any GetString5740 separator inside the user's text becomes GetString1155, so
                ' this field cannot add extra boundaries to the joined parameter string below.
                Dim m_RE_INVESTIGATION_01 As String = (txtReInvestigation.Text.Trim).Replace(StringTable.GetString5740(), StringTable.GetString1155())
                Dim m_AssistantHAT As String = StringTable.CommonText()
                Dim m_AssistantHAT_01 As String = (txtAssistantHAT.Text.Trim).Replace(StringTable.GetString5740(), StringTable.GetString1155())
                Dim m_Clinic_charge As String = StringTable.CommonText()
                Try
                    ' Index 0 leaves the charge at CommonText. Choosing the DecodedText3283 entry,
                    ' the same one ToggleOptionalField uses for category, takes the free text from
                    ' txtClinic_charge_oth instead of the combo text.
                    If cboClinic_charge.SelectedIndex > 0 Then
                        If cboClinic_charge.Text = StringTable.DecodedText3283() Then
                            m_Clinic_charge = txtClinic_charge_oth.Text.Trim
                        Else
                            m_Clinic_charge = cboClinic_charge.Text.Trim
                        End If
                    End If
                Catch pException As Exception
                End Try
                Dim m_cboRuleOut As String = StringTable.CommonText()
                ' Fields are joined in a fixed order with GetString5740. The one exception is
                ' GetCachedString26853, which sits between m_AssistantHAT and m_cboRuleOut, and
                ' txtICD9 appears in two positions. Inserting or moving a field shifts every later
                ' position in the string.
                m_rpParameterValue = txtPreName.Text.Trim + StringTable.GetString5740() + txtICD9.Text.Trim + StringTable.GetString5740() + m_RE_INVESTIGATION + StringTable.GetString5740() + m_RE_INVESTIGATION_01 + StringTable.GetString5740() + txtTitle.Text.Trim + StringTable.GetString5740() + txtMainDiagnosis.Text.Trim + StringTable.GetString5740() + txtBed.Text.Trim + StringTable.GetString5740() + txtName.Text.Trim + StringTable.GetString5740() + txt_MName.Text.Trim + StringTable.GetString5740() + txtEmployeeId.Text.Trim + StringTable.GetString5740() + txtSurname.Text.Trim + StringTable.GetString5740() + cboBloodGroup.Text.Trim + StringTable.GetString5740() + cboQcCode.Text.Trim + StringTable.GetString5740() + m_AssistantHAT + StringTable.GetCachedString26853() + m_cboRuleOut + StringTable.GetString5740() + txtHAT.Text.Trim + StringTable.GetString5740() + cboCategory.Text.Trim + StringTable.GetString5740() + m_AssistantHAT_01 + StringTable.GetString5740() + txtICD9.Text.Trim + StringTable.GetString5740() + txtAN.Text.Trim + StringTable.GetString5740() + m_rs_appodate_wait + StringTable.GetString5740() + m_rs_appodate_wait_sub + StringTable.GetString5740() + m_Clinic_charge

                ' Hands the joined string to LaunchUpdater. The record number shown to the user
                ' comes from the file checked next, not from this call's return value.
                Dim m_rsResult As Boolean = CBool(UpdateService2.LaunchUpdater(StringTable.CachedString473(), StringTable.CommonText(), StringTable.CommonText(), StringTable.GetCachedString11348(), m_rpParameterValue, -1, UpdateService2.LaunchMode, txtPreName.Text, StringTable.CommonText(), StringTable.CommonText(), True, 2000))

                ' If the result file is absent, no message is shown, but the record file is still
                ' written and the fields are still reset below.
                If My.Computer.FileSystem.FileExists(FeatureFlags.DataPath + StringTable.GetCachedString26854()) Then
                    form_status = True
                    Dim myReadData As String = StringTable.CommonText()
                    myReadData = FeatureFlags.NormalizeText(My.Computer.FileSystem.ReadAllText(FeatureFlags.DataPath + StringTable.GetCachedString26854()))
                    If myReadData = StringTable.CommonText() Then ' No Record
                    Else
                        ' Expected content is an integer error count, a '?' and a setup path. A
                        ' non-numeric first part or a missing second part is swallowed, leaving
                        ' ErrorCount and SetupPath as they were.
                        Dim mySplit() As String = myReadData.Split("?"c)
                        Try
                            UpdateService2.ErrorCount = CInt(mySplit(0))
                            UpdateService2.SetupPath = mySplit(1)
                        Catch ex As Exception

                        End Try
                        ' Taken from the raw first part outside the Try, so RecordNumber is set
                        ' even when the integer conversion above failed.
                        RecordWriter.RecordNumber = mySplit(0).Trim
                        StatusFiles.PrimaryText = StringTable.LazyString2010()
                        ' The count is padded to five characters with '0', so 42 is shown with
                        ' three leading zeros.
                        StatusFiles.SecondaryText = StringTable.GetCachedString26855() + TextFormatter.PadText(CStr(UpdateService2.ErrorCount), 5, "0"c)
                        UpdateService2.FallbackUsed = False
                        FeatureFlags.StartNumber = 5
                        ' A match means the entry already carried this number, so the shorter
                        ' message is shown. Otherwise the new number is announced. Either way
                        ' txtPriName then takes the number, so saving again with the same result
                        ' shows the first message.
                        If txtPriName.Text = RecordWriter.RecordNumber Then

                            MsgBox(txtPreName.Text + StringTable.GetCachedString26856() + StatusFiles.SecondaryText, MsgBoxStyle.Information, StringTable.GetCachedString26857())
                        Else
                            Dim myGPRAlert As String = StringTable.CommonText()
                            myGPRAlert = txtPreName.Text + StringTable.GetCachedString26858() + StatusFiles.SecondaryText.Trim + StringTable.GetCachedString26859()
                            MessageBox.Show(myGPRAlert, StringTable.GetCachedString26857(), MessageBoxButtons.OK, MessageBoxIcon.Information)

                        End If
                        txtPriName.Text = RecordWriter.RecordNumber.Trim
                    End If
                End If


                Try
                    Dim m_app_waiting As String = StringTable.CommonText()
                    ' Each field is passed through EncodeField and ended with CachedText1528. The
                    ' position of a field in this list is its position in the written file.
                    m_app_waiting = m_app_waiting & EncodeField(txtPreName.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(cboCategory.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtCategoryOther.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtAN.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtHAT.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtName.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txt_MName.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtEmployeeId.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtSurname.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(cboBloodGroup.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(cboQcCode.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtTitle.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtMainDiagnosis.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtBed.Text) + StringTable.CachedText1528()
                    ' This is the slot the offline layout fills with glTypeDr. Here it is always
                    ' LazyString2010, which is also glTypeDr's default.
                    m_app_waiting = m_app_waiting + EncodeField(StringTable.LazyString2010()) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(MsgAppointments.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(cboClinic_charge.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtClinic_charge_oth.Text.Trim) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting + EncodeField(txtInterpreter.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting + EncodeField(txtPriName.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtICD9.Text) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(m_cboRuleOut) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtRefCode.Text.Trim) + StringTable.CachedText1528()
                    m_app_waiting = m_app_waiting & EncodeField(txtReInvestigation.Text.Trim) + StringTable.CachedText1528()
                    Dim m_tmpStringTmp As String = StringTable.CommonText()
                    ' Each Cr-separated line goes through ConvertLine. A line that throws still
                    ' adds its terminator, so the converted text keeps one entry per input line.
                    Dim m_tmpString() As String = m_app_waiting.Split(ControlChars.Cr)
                    For i As Integer = 0 To m_tmpString.Length - 1
                        Try
                            m_tmpStringTmp = m_tmpStringTmp + ConvertLine(m_tmpString(i)) + StringTable.CachedText1528()
                        Catch ex As Exception
                            m_tmpStringTmp = m_tmpStringTmp + StringTable.CachedText1528()
                        End Try
                    Next

                    ' The old file is removed first, and a failed delete is ignored. WriteAllText
                    ' with append set to False replaces the content anyway.
                    If My.Computer.FileSystem.FileExists(Application.StartupPath + StringTable.GetString1043() + FILEWRITEOPDHISTORY) Then
                        Try
                            My.Computer.FileSystem.DeleteFile(Application.StartupPath + StringTable.GetString1043() + FILEWRITEOPDHISTORY)
                        Catch ex As Exception
                        End Try

                    End If
                    Try
                        My.Computer.FileSystem.WriteAllText(Application.StartupPath + StringTable.GetString1043() + FILEWRITEOPDHISTORY, m_app_waiting, False)
                    Catch ex As Exception
                        ' A failed write appends the error text to the log file under the startup
                        ' folder and tells the user, but ResetFields still runs afterward.
                        My.Computer.FileSystem.WriteAllText(Application.StartupPath + StringTable.GetCachedString26860(), StringTable.GetCachedString26861() + Err.Description, True)
                        MsgBox(StringTable.GetCachedString26862(), MsgBoxStyle.OkOnly)
                    End Try

                    ResetFields(sender, e)
                Catch ex As Exception
                    ' Any other failure while building or writing the record gets a different log
                    ' prefix and message, and skips ResetFields, so the user's input stays on the
                    ' form.
                    My.Computer.FileSystem.WriteAllText(Application.StartupPath + StringTable.GetCachedString26860(), StringTable.GetCachedString26863() + Err.Description, True)
                    MsgBox(StringTable.GetCachedString26864(), MsgBoxStyle.OkOnly)
                End Try

            Else
                ' These extra checks apply only when a doctor type is chosen. Unlike the
                ' first-stage chain, every check runs, so one click can show several messages
                ' before the method returns.
                If cboTypeDr.SelectedIndex > 0 Then
                    If Not DataHelpers.ValidateRequired(txtMedSymptomThai, StringTable.LazyString26105()) Then form_status = False
                    If Not DataHelpers.ValidateRequired(txtMainDiagnosisThai, StringTable.LazyString26106()) Then form_status = False

                    If DateHelper.IsBlankDateValue(txtAppodate_wait.Text) = True Then
                        MsgBox(StringTable.DateMessageText(), MsgBoxStyle.Information)
                        txtAppodate_wait.Focus()
                        form_status = False
                    End If

                    If cboWaitReason.Text.Trim = StringTable.CommonText() Then
                        MsgBox(StringTable.LazyString26108(), MsgBoxStyle.Information)
                        cboWaitReason.Focus()
                        form_status = False
                    End If

                    If txtCodeValue.Text.Trim = StringTable.CommonText() Then
                        MsgBox(StringTable.LazyString26109(), MsgBoxStyle.Information)
                        cboCode.Focus()
                        form_status = False
                    End If

                    ' The reference code is optional, but when given it must be exactly 15
                    ' characters long.
                    If txtRefCode.Text.Trim <> StringTable.CommonText() And txtRefCode.Text.Length <> 15 Then
                        MsgBox(StringTable.LazyString26110(), MsgBoxStyle.Information)
                        txtRefCode.Focus()
                        form_status = False
                    End If

                End If


                ' This returns before the read-only file cleanup at the end of the method, so
                ' those files are left untouched when the offline checks fail.
                If form_status = False Then
                    e_showbox.Visible = False
                    Exit Sub
                End If


                'save txt
                Try

                    ' Each call adds one key/value pair to RecordWriter. Nothing is stored until
                    ' SaveRecord is called below.
                    RecordWriter.WriteToHistory(StringTable.GetCachedString26865(), txtPreName.Text)
                    RecordWriter.WriteToHistory(StringTable.GetCachedString3005(), cboCategory.Text)
                    RecordWriter.WriteToHistory(StringTable.GetCachedString26866(), txtCategoryOther.Text)
                    RecordWriter.WriteToHistory(StringTable.GetCachedString26867(), txtAN.Text)
                    RecordWriter.WriteToHistory(StringTable.StringAt12269(), txtHAT.Text)

                    RecordWriter.WriteToHistory(StringTable.GetStringSlot2418(), txtName.Text)
                    RecordWriter.WriteToHistory(StringTable.GetStringSlot2419(), txt_MName.Text)

                    RecordWriter.WriteToHistory(StringTable.StringAt12279(), txtEmployeeId.Text)
                    RecordWriter.WriteToHistory(StringTable.StringAt12277(), txtSurname.Text)
                    RecordWriter.WriteToHistory(StringTable.StringAt12275(), cboBloodGroup.Text)
                    RecordWriter.WriteToHistory(StringTable.LookupString15491(), cboQcCode.Text)
                    RecordWriter.WriteToHistory(StringTable.StringAt12286(), txtTitle.Text)
                    RecordWriter.WriteToHistory(StringTable.StringAt12290(), txtMainDiagnosis.Text)
                    RecordWriter.WriteToHistory(StringTable.GetCachedString26868(), txtBed.Text)
                    '----------------------------------------------------
                    Dim glTypeDr As String = StringTable.LazyString2010()
                    ' Indexes 1 to 10 map to fixed texts. Index 0, meaning no type chosen, and any
                    ' other index fall back to LazyString2010.
                    Select Case cboTypeDr.SelectedIndex
                        Case 1
                            glTypeDr = StringTable.CachedText1437()
                        Case 2
                            glTypeDr = StringTable.GetText3650()
                        Case 3
                            glTypeDr = StringTable.GetString3807()
                        Case 4
                            glTypeDr = StringTable.StringAt12560()
                        Case 5
                            glTypeDr = StringTable.StringAt12561()
                        Case 6
                            glTypeDr = StringTable.StringAt12562()
                        Case 7
                            glTypeDr = StringTable.StringAt12563()
                        Case 8
                            glTypeDr = StringTable.StringAt12564()
                        Case 9
                            glTypeDr = StringTable.StringAt12565()
                        Case 10
                            glTypeDr = StringTable.StringAt12566()
                        Case Else
                            glTypeDr = StringTable.LazyString2010()

                    End Select
                    RecordWriter.WriteToHistory(StringTable.GetCachedString26869(), glTypeDr)
                    RecordWriter.WriteToHistory(StringTable.GetCachedString26870(), txtPria.Text)
                    RecordWriter.WriteToHistory(StringTable.GetCachedString26871(), txtMiniMental.Text)
                    RecordWriter.WriteToHistory(StringTable.GetCachedString26872(), txtICD9.Text)
                    ' When txtPriName holds the CompareText value, CommonText is stored in its
                    ' place. Otherwise the trimmed number is stored.
                    RecordWriter.WriteToHistory(StringTable.GetCachedString26873(), CStr(IIf(txtPriName.Text = StringTable.CompareText(), StringTable.CommonText(), txtPriName.Text.Trim)))
                    RecordWriter.WriteToHistory(StringTable.GetTableString26874(), MsgAppointments.Text)
                    RecordWriter.WriteToHistory(StringTable.GetCachedText12611(), StringTable.CachedText1210())
                    RecordWriter.CurrentKey = StringTable.GetTableString26875()
                    ' SaveRecord sets RecordWriter.RecordNumber, which the comparison and
                    ' txtPriName assignment below depend on, so those lines must stay after this
                    ' call.
                    RecordWriter.SaveRecord(RecordWriter.CurrentKey)

                    ' Same matching rule as the online path: an unchanged number gets the short
                    ' message, and a new one is announced before txtPriName takes it.
                    If txtPriName.Text = RecordWriter.RecordNumber.Trim Then
                        MsgBox(txtPreName.Text + StringTable.GetTableString26876() + RecordWriter.RecordNumber.Trim, MsgBoxStyle.Information, StringTable.GetTableString26877())
                    Else
                        Dim myAlert As String = StringTable.CommonText()
                        myAlert = txtPreName.Text + StringTable.GetTableString26878() + RecordWriter.RecordNumber.Trim + StringTable.GetCachedString26859()
                        MessageBox.Show(myAlert, StringTable.GetTableString26877(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    txtPriName.Text = RecordWriter.RecordNumber.Trim

                    'save temp file
                    Dim savetxt As String
                    Dim savetxt1 As String
                    savetxt = StringTable.CommonText()
                    savetxt = savetxt & EncodeField(txtPreName.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(cboCategory.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtCategoryOther.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtAN.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtHAT.Text) & StringTable.CachedText1528()

                    savetxt = savetxt & EncodeField(txtName.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txt_MName.Text) & StringTable.CachedText1528()

                    savetxt = savetxt & EncodeField(txtEmployeeId.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtSurname.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(cboBloodGroup.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(cboQcCode.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtTitle.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtMainDiagnosis.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtBed.Text) & StringTable.CachedText1528()
                    '
                    savetxt = savetxt & EncodeField(glTypeDr) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(MsgAppointments.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtPria.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtMiniMental.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtInterpreter.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtPriName.Text) & StringTable.CachedText1528()
                    ' Two empty slots keep txtAppodate_wait and the fields after it at fixed
                    ' positions in the file layout.
                    savetxt = savetxt & StringTable.CachedText1528()
                    savetxt = savetxt & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtAppodate_wait.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(cboWaitReason.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtMainDiagnosisThai.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtMedSymptomThai.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtCodeName.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtCodeValue.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtICD9.Text) & StringTable.CachedText1528()
                    savetxt = savetxt & EncodeField(txtRefCode.Text) & StringTable.CachedText1528()
                    savetxt1 = StringTable.CommonText()
                    Dim secondStr = savetxt.Split(ControlChars.Cr)
                    For i As Integer = 0 To secondStr.Length - 1
                        savetxt1 = savetxt1 & ConvertLine(secondStr(i)) & StringTable.CachedText1528()
                    Next

                    If My.Computer.FileSystem.FileExists(DataHelpers.TempFolderPath & StringTable.GetString1043() & FILEWRITEOPDHISTORY) = True Then
                        Try
                            My.Computer.FileSystem.DeleteFile(DataHelpers.TempFolderPath & StringTable.GetString1043() & FILEWRITEOPDHISTORY)
                        Catch ex As Exception

                        End Try
                    End If
                    ' This write has no Try of its own. If it fails, the outer Catch shows its
                    ' message, and both SendOnline and ResetFields are skipped.
                    My.Computer.FileSystem.WriteAllText(DataHelpers.TempFolderPath & StringTable.GetString1043() & FILEWRITEOPDHISTORY, savetxt, False)
                    ' SendOnline runs only when a doctor type is chosen. Its result and any
                    ' exception are ignored, so the local save counts as done either way.
                    If cboTypeDr.SelectedIndex > 0 Then
                        Try
                            If SendOnline() Then
                            End If
                        Catch ex As Exception

                        End Try
                    End If

                    ResetFields(sender, e)
                Catch ex As Exception
                    MsgBox(StringTable.GetCachedText12749(), MsgBoxStyle.OkOnly)

                End Try

            End If

        End If



        ' Runs after either save path and also after a failed first-stage check. Each file has its
        ' own Try, so a failure on the first does not prevent deleting the second.
        If cboTypeDr.SelectedIndex > 0 Then

            Try
                If My.Computer.FileSystem.FileExists(StatusFiles.FooterSuffix + StringTable.GetTableString26879()) Then

                    ' The read-only flag is cleared first because deleting a read-only file
                    ' throws.
                    My.Computer.FileSystem.GetFileInfo(StatusFiles.FooterSuffix + StringTable.GetTableString26879()).IsReadOnly = False
                    My.Computer.FileSystem.DeleteFile(StatusFiles.FooterSuffix + StringTable.GetTableString26879())
                End If
            Catch ex As Exception

            End Try

            Try
                If My.Computer.FileSystem.FileExists(StatusFiles.FooterSuffix + StringTable.GetTableString26880()) Then
                    My.Computer.FileSystem.GetFileInfo(StatusFiles.FooterSuffix + StringTable.GetTableString26880()).IsReadOnly = False
                    My.Computer.FileSystem.DeleteFile(StatusFiles.FooterSuffix + StringTable.GetTableString26880())
                End If
            Catch ex As Exception

            End Try

        End If

        ' Hides the progress box on every exit route except the offline early return, which hides
        ' it itself.
        e_showbox.Visible = False

    End Sub

    ''' <summary>
    ''' Shows the extra category box only for the DecodedText3283 entry. Otherwise its text is
    ''' cleared, so both saved layouts store an empty value in that slot.
    ''' </summary>
    Private Sub ToggleOptionalField(ByVal sender As Object, ByVal e As System.EventArgs)
        If cboCategory.Text = StringTable.DecodedText3283() Then
            txtCategoryOther.Visible = True
        Else
            txtCategoryOther.Visible = False
            txtCategoryOther.Text = StringTable.CommonText()
        End If

    End Sub

    ''' <summary>
    ''' Handles the form's own KeyDown, so sender here is the form itself, and it is passed with the
    ''' key code to MoveNextOnEnter.
    ''' </summary>
    Private Sub OnFieldKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Call DataHelpers.MoveNextOnEnter(sender, e.KeyCode)

    End Sub

    ''' <summary>
    ''' Opens the report viewer only when the expected report file exists under ReportFolderPath;
    ''' otherwise it shows a message.
    ''' </summary>
    Private Sub OpenViewer(ByVal sender As Object, ByVal e As System.EventArgs)
        If My.Computer.FileSystem.FileExists(DataHelpers.ReportFolderPath + StringTable.GetTableString26881()) Then
            ' The report type is set before Show, and ShowOnLoad is set on the default instance
            ' from My.Forms, so repeated clicks reuse that same form.
            ReportHelpers.CurrentReportType = CInt(ReportHelpers.Slot28)
            My.Forms.ReportViewerForm.ShowOnLoad = True
            My.Forms.ReportViewerForm.Show()
        Else
            MsgBox(StringTable.CachedString26162(), MsgBoxStyle.OkOnly)

        End If
    End Sub
End Class
End Namespace
