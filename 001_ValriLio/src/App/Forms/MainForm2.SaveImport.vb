Imports System.Data.OleDb

Namespace App.Forms
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    Public m_nBSWId As Integer
    Private _oConFirst As DataHelpers.DataAccessor
    Public m_WhoIsCall As Integer
    Public ReadOnly ModuleState As Object

    Private Sub SaveRecord(sender As Object, e As EventArgs)
        If DataHelpers.SecondFlag Then
            MsgBox(Localization.StringTable.CachedString28290, vbInformation)

        Else
            Try
                Dim strNull As String = Localization.StringTable.BaseText
                If Ti_Damage.Text.Trim = Localization.StringTable.BaseText Then
                    MsgBox(Localization.StringTable.CachedString28291, vbInformation, Localization.StringTable.GetString1067)
                    Ti_Damage.Focus()
                ElseIf ModeComboBox.SelectedIndex = -1 Then
                    MsgBox(Localization.StringTable.CachedString28292, vbInformation, Localization.StringTable.GetString1067)
                    ModeComboBox.Focus()
                ElseIf DetailsHelpBox.HelpValues(2) <= 0 Then
                    MsgBox(Localization.StringTable.CachedString28293, vbInformation, Localization.StringTable.GetString1067)
                    DetailsHelpBox.Focus()
                ElseIf HelpBox.HelpValues(2) <= 0 Then
                    MsgBox(Localization.StringTable.CachedString28294, vbInformation, Localization.StringTable.GetString1067)
                    HelpBox.Focus()
                ElseIf DetailsHelpBox.HelpValues(2) = HelpBox.HelpValues(2) Then
                    MsgBox(Localization.StringTable.CachedString28295, vbInformation, Localization.StringTable.GetString1067)
                    DetailsHelpBox.Focus()
                ElseIf Ti_LoadLocation.Text.Trim = Localization.StringTable.BaseText And (ModeComboBox.SelectedIndex = BalanceTools.Choice29 - 1 Or ModeComboBox.SelectedIndex = BalanceTools.Choice38 - 1) And (Ti_UnloadLoc1.Text.Trim = Localization.StringTable.BaseText Or Ti_UnloadLoc1.Text.ToUpper.Trim = Localization.StringTable.CachedString28296) Then
                    MsgBox(Localization.StringTable.CachedString28297, vbInformation, Localization.StringTable.GetString1067)
                    Ti_LoadLocation.Focus()

                Else
                    If Not DataHelpers.IsKnownCode(SearchBox.Text.Trim) Then
                        C_ImageCam1.Visible = True
                        HeaderPanel.Visible = False
                        C_ImageCam1.BringToFront()
                        SearchBox.Focus()
                    Else
                        Try
                            If DataHelpers.TargetObject(DataHelpers.CheckKey) = Localization.StringTable.GetString1018 And ModeComboBox.SelectedIndex = BalanceTools.Choice29 - 1 Then
                                If S_option1.Text.Trim = Localization.StringTable.BaseText Then
                                    MsgBox(Localization.StringTable.CachedString28298, MsgBoxStyle.Exclamation, Localization.StringTable.CachedString28299)
                                    S_option1.Focus()
                                    Exit Sub
                                End If
                                If S_option2.Text.Trim = Localization.StringTable.BaseText Then
                                    MsgBox(Localization.StringTable.CachedString28300, MsgBoxStyle.Exclamation, Localization.StringTable.CachedString28299)
                                    S_option2.Focus()
                                    Exit Sub
                                End If
                                If ValueTextBox.Text.Trim = Localization.StringTable.BaseText Then
                                    MsgBox(Localization.StringTable.CachedString28301, MsgBoxStyle.Exclamation, Localization.StringTable.CachedString28299)
                                    ValueTextBox.Focus()
                                    Exit Sub
                                End If
                                If S_option5.Text.Trim = Localization.StringTable.BaseText Then
                                    MsgBox(Localization.StringTable.CachedString28302, MsgBoxStyle.Exclamation, Localization.StringTable.CachedString28299)
                                    S_option5.Focus()
                                    Exit Sub
                                End If
                            End If
                        Catch
                        End Try


                        If _isDirty Then
                            If (C_PartyTable.CurrentRow.Cells(ReportColumn19.Name).Value = BalanceTools.Choice27) And (ModeComboBox.SelectedIndex <> 1) Then
                                Try
                                    Dim blnIsMove As Boolean = False

                                    If m_WhoIsCall <> DefaultOwnerKey Then
                                        If DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, Localization.StringTable.CachedString28303 & m_nBSWId, True) > 0 Then
                                            blnIsMove = True
                                        End If
                                    End If
                                    If blnIsMove Then
                                        MsgBox(Localization.StringTable.CachedString28304, vbInformation, Nothing)
                                        ModeComboBox.SelectedIndex = 1
                                        ModeComboBox.Focus()
                                        Exit Sub
                                    End If
                                Catch
                                End Try
                            End If
                        End If

                        OnInputTextChanged(sender, e)

                        Dim Cond As Boolean = False
                        Try
                            If DDR_guanli.SelectedIndex < 1 And _isDirty = False Then
                                If DDR_guanli.Visible Then
                                    If MsgBox(Localization.StringTable.CachedString28305, MsgBoxStyle.YesNo) = vbYes Then
                                        DDR_guanli.Focus()
                                        Exit Sub
                                    End If
                                End If
                            End If
                        Catch
                        End Try

                        Try
                            If Tex_DGRunsuu.Text.Trim <> Localization.StringTable.BaseText Then

                                If Val(DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, Localization.StringTable.CachedString28306 & Tex_DGRunsuu.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1059 & IIf(_isDirty, Localization.StringTable.StringAt7324 & m_nBSWId, Localization.StringTable.BaseText), True)) > 0 Then
                                    Dim strDGKeepText As String = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, Localization.StringTable.CachedString28307 & Tex_DGRunsuu.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1059 & IIf(_isDirty, Localization.StringTable.StringAt7324 & m_nBSWId, Localization.StringTable.BaseText), False)
                                    Dim nDGKeepCount As Integer = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, Localization.StringTable.CountQueryText & Tex_DGRunsuu.Text.Trim.Replace("'", "''") & Localization.StringTable.CachedString28308 & IIf(_isDirty, Localization.StringTable.StringAt7324 & m_nBSWId, Localization.StringTable.BaseText), False)
                                    If Not _isDirty Then
                                        If nDGKeepCount > 0 Then
                                            If MsgBox(Localization.StringTable.GetString1059 & Ti_Damage.Text & Localization.StringTable.CachedString28309, vbYesNo) = vbYes Then
                                                DataHelpers.DataConnection.command = New OleDbCommand(Localization.StringTable.SelectQueryText & nDGKeepCount, _oConFirst.connectionString)
                                                DataHelpers.DataConnection.reader = DataHelpers.DataConnection.command.ExecuteReader()
                                                DataHelpers.DataConnection.reader.Read()

                                                If DataHelpers.DataConnection.reader.HasRows Then
                                                    If DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, Localization.StringTable.LazyString2222 & nDGKeepCount & Localization.StringTable.FilterSuffixText, True, True, Localization.StringTable.GetString1077 & nDGKeepCount) Then
                                                        DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, Localization.StringTable.LazyString2283 & DataHelpers.DataConnection.reader(Localization.StringTable.ColumnText1) & Localization.StringTable.LazyString2284 & DataHelpers.DataConnection.reader(Localization.StringTable.ColumnText2) & Localization.StringTable.GetString1090 & DataHelpers.DataConnection.reader(Localization.StringTable.LazyString2224) & Localization.StringTable.GetString1094 & Localization.StringTable.CachedString28310 & DataHelpers.DataConnection.reader(Localization.StringTable.ColumnText3) & Localization.StringTable.CachedString28311 & DataHelpers.DataConnection.reader(Localization.StringTable.ColumnText4) & Localization.StringTable.GetString1094 & Localization.StringTable.CachedString28312 & DataHelpers.DataConnection.reader(Localization.StringTable.LazyString2227) & Localization.StringTable.StringEntry10760 & DataHelpers.DataConnection.reader(Localization.StringTable.LazyString2229) & Localization.StringTable.StringEntry10761 & DataHelpers.DataConnection.reader(Localization.StringTable.LazyString2225) & Localization.StringTable.StringEntry10762 & DataHelpers.DataConnection.reader(Localization.StringTable.LazyString2226) & Localization.StringTable.GetString1076 & Localization.StringTable.StringEntry10983 & DataHelpers.DataConnection.reader(Localization.StringTable.GetString972) & Localization.StringTable.StringEntry10764 & DataHelpers.DataConnection.reader(Localization.StringTable.LazyString2291) & Localization.StringTable.StringEntry10765 & DataHelpers.DataConnection.reader(Localization.StringTable.LazyString2289) & Localization.StringTable.GetString1076 & Localization.StringTable.CachedString28313 & DataHelpers.DataConnection.reader(Localization.StringTable.ResourceString14188) & Localization.StringTable.CachedText1460 & nDGKeepCount, False, True, Localization.StringTable.BaseText)
                                                        DataHelpers.ExecuteCommand(DataHelpers.DataConnection.connectionString, Localization.StringTable.CachedString28314 & nDGKeepCount, False, True, Localization.StringTable.BaseText)
                                                    End If

                                                End If
                                                DataHelpers.CloseReader(DataHelpers.DataConnection.command, DataHelpers.DataConnection.reader, Nothing)

                                                BackButton_Click(sender, e)

                                                Exit Sub
                                            End If
                                        End If
                                    End If
                                    If MsgBox(Localization.StringTable.CachedString28315 & Tex_DGRunsuu.Text.Trim & Localization.StringTable.CachedString28316 & strDGKeepText & Localization.StringTable.CachedString28317, vbYesNo, Localization.StringTable.CachedString28318) = vbNo Then
                                        Tex_DGRunsuu.Focus()
                                        Exit Sub
                                    End If
                                End If
                                Dim strMessage As String = Localization.StringTable.BaseText
                                Dim alCodes As New ArrayList
                                alCodes = DataHelpers.ValidateCode15(Tex_DGRunsuu.Text.Trim)
                                If alCodes.Count > 0 Then
                                    DataHelpers.AppendLines(strMessage, Ti_Damage.Text, Localization.StringTable.DetailCaptionText, Tex_DGRunsuu.Text, alCodes)
                                    MsgBox(strMessage.Replace(Localization.StringTable.BaseText, Localization.StringTable.CachedText1528), MsgBoxStyle.Information)
                                End If
                            End If

                        Catch
                        End Try
                        Dim nDGRunsu As Integer = DataHelpers.ExecuteScalar(_oConFirst.connectionString, Localization.StringTable.StringEntry10982 & IIf(_isDirty, Localization.StringTable.CachedString28319 & m_nBSWId & Localization.StringTable.GetString1052, Localization.StringTable.BaseText) & Localization.StringTable.CachedString28320 & Ti_Damage.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1059 & IIf(m_WhoIsCall = DefaultOwnerKey, Localization.StringTable.StringAt7228 & App.Forms2.MainForm.CurrentSettings.OwnerId, Localization.StringTable.BaseText), True)
                        If nDGRunsu > 0 Then
                            If ((ModeComboBox.SelectedIndex = BalanceTools.Choice29 - 1) And (DataEntry.ImportModule.RecordValues(CInt(DataEntry.ImportModule.PrimaryIndex)) = Localization.StringTable.GetString1018)) Or ((ModeComboBox.SelectedIndex = BalanceTools.Choice38 - 1) And (DataEntry.ImportModule.RecordValues(CInt(DataEntry.ImportModule.SecondaryIndex)) = Localization.StringTable.GetString1018)) Then
                                Select Case MsgBox(Localization.StringTable.CachedString28321 & Ti_Damage.Text.Trim & Localization.StringTable.CachedString28322, MsgBoxStyle.YesNo, Localization.StringTable.CachedString28323)
                                    Case vbYes
                                        nDGRunsu = 0
                                    Case vbNo
                                        Ti_Damage.Focus()
                                        Exit Sub
                                End Select
                            End If
                            If nDGRunsu > 0 Then
                                MsgBox(Localization.StringTable.CachedString28324 & Ti_Damage.Text & Localization.StringTable.CachedString28325, MsgBoxStyle.Information, Localization.StringTable.GetString1067)
                                Ti_Damage.Focus()
                                Exit Sub
                            End If
                        End If

                        If _isDirty Then
                            Cond = C_PartyTable.CurrentRow.Cells(SelectColumn.Name).Value
                        End If
                        m_nBSWId = SaveRecord(_oConFirst.connectionString, DataHelpers.Db.connectionString, IIf(_isDirty, m_nBSWId, 0))
                        DataHelpers.ExecuteCommand(_oConFirst.connectionString, Localization.StringTable.LazyString2230 & Cond & Localization.StringTable.GetString1121 & m_nBSWId, True, True, Localization.StringTable.BaseText)
                        If m_WhoIsCall <> DefaultOwnerKey Then
                            BalanceTools.GetTotal(m_nBSWId)
                        End If
                        Dim blnSelected As Boolean = DataHelpers.SelectComboItem(ComboBox1, CInt(DataHelpers.DefaultIndex1))
                        blnSelected = DataHelpers.SelectComboItem(S_option5, CInt(DataHelpers.DefaultIndex2))
                        blnSelected = DataHelpers.SelectComboItem(S_option2, CInt(DataHelpers.DefaultIndex3))
                        If Not DataHelpers.ModeFlag1 And Not DataHelpers.ModeFlag2 And Not DataHelpers.ModeFlag3 And Not DataHelpers.ModeFlag4 Then
                            If SnapshotFieldOne <> Ti_Damage.Text.Trim Or SnapshotFieldTwo <> ModeComboBox.SelectedIndex.ToString Or SnapshotFieldThree <> Tex_DGRunsuu.Text.Trim Then
                                DataHelpers.ExportRecords(0, m_nBSWId)
                            End If
                        End If

                        If m_WhoIsCall = ModuleState Then
                            App.Forms2.MainForm.RegisterState.NowRegistNumber += 1
                        Else
                            LoadRecord(0, Nothing)
                            If ModeButton.Text = Localization.StringTable.GetStringSlot2331 Then
                                ModeButton.Text = Localization.StringTable.CachedString28239
                                OnApplyClick(sender, e)
                            End If
                        End If

                        If _isDirty Then
                            BackButton_Click(sender, e)
                        Else
                            OnAddClicked(sender, e)
                        End If
                    End If

                End If
            Catch
                MsgBox(Err.Description, vbInformation, Localization.StringTable.GetString1156)
            End Try
        End If
    End Sub

    Private Sub ImportFiles()
        If DataHelpers.SettingsStore(DataHelpers.SyncRoot) = Localization.StringTable.GetString1018 Then
            Dim CameraCheck As Boolean = IIf(DataHelpers.SettingsStore(DataHelpers.CountFlagKey) = 1, True, False)
            Dim conFile As DataHelpers.DataAccessor = Nothing
            Dim nImageID As Integer = 0
            DataHelpers.Accessor.command = New OleDbCommand(Localization.StringTable.GetCachedText12605 & DataHelpers.CurrentFilter & Localization.StringTable.CachedString28326 & DataHelpers.SettingsStore(DataHelpers.Placeholder) & Localization.StringTable.CachedString28327, DataHelpers.Accessor.connectionString)
            DataHelpers.Accessor.reader = DataHelpers.Accessor.command.ExecuteReader
            Dim conStore As DataHelpers.DataAccessor
            While DataHelpers.Accessor.reader.Read
                Try
                    If App.Forms2.FileHelper.FileSystem.FileExists(DataHelpers.ArchiveRoot & Localization.StringTable.GetString1043 & DataHelpers.Accessor.reader(Localization.StringTable.FolderColumnText) & Localization.StringTable.GetStringSlot2319) Then
                        conFile.OpenConnection(Localization.StringTable.GetString1037 & DataHelpers.ArchiveRoot & Localization.StringTable.GetString1043 & DataHelpers.Accessor.reader(Localization.StringTable.FolderColumnText) & Localization.StringTable.GetStringSlot2320 & StatusFiles.TitleText)
                        conStore = Nothing
                        DataHelpers.ExecuteCommand(conFile.connectionString, Localization.StringTable.CachedText24506, False, True, Localization.StringTable.BaseText)

                        If Not CameraCheck And Not _isDirty Then
                            Ti_ImageNumber.Text = DataHelpers.ExecuteScalar(conFile.connectionString, Localization.StringTable.CachedString26234, False) + 1
                            CameraCheck = True
                        End If

                        If Ti_ImageNumber.Value > 0 Then
                            nImageID = Val(DataHelpers.ExecuteScalar(conFile.connectionString, Localization.StringTable.CachedString28328 & Ti_ImageNumber.Value() & Localization.StringTable.CachedString28329 & Ti_Damage.Text.Trim & Localization.StringTable.GetString1059, False))

                        End If
                        If App.Forms2.FileHelper.FileSystem.FileExists(DataHelpers.ArchiveRoot & Localization.StringTable.GetString1043 & DataHelpers.Accessor.reader(Localization.StringTable.FolderColumnText) & Localization.StringTable.GetString1043 & DataHelpers.RunCounter & Localization.StringTable.GetCachedText12601) Then
                            conStore.OpenConnection(Localization.StringTable.GetString1037 & DataHelpers.ArchiveRoot & Localization.StringTable.GetString1043 & DataHelpers.Accessor.reader(Localization.StringTable.FolderColumnText) & Localization.StringTable.GetString1043 & DataHelpers.RunCounter & Localization.StringTable.GetString1044 & StatusFiles.TitleText)
                        End If
                        SaveRecord(conFile.connectionString, conStore.connectionString, nImageID)
                        conFile.CloseConnection(conFile)
                        conStore.CloseConnection(conStore)
                    End If
                Catch
                End Try
            End While
            DataHelpers.CloseReader(DataHelpers.Accessor.command, DataHelpers.Accessor.reader, Nothing)
        End If
    End Sub
End Class
End Namespace
