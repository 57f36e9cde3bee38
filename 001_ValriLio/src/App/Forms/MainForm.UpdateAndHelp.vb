Imports Localization

Namespace App.Forms
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents InfoLabel As Label
    Friend WithEvents StatusLabel As Label
    Friend WithEvents SizeLabel As Label
    Friend WithEvents YearLabel As Label

    Public Sub OnCleanupClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim uddz As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData

            Try
                If My.Computer.FileSystem.FileExists(uddz & StringTable.GetString27306) Then
                    My.Computer.FileSystem.DeleteFile(uddz & StringTable.GetString27306)
                    'CAn cause an error, but we don't need to process it because anyway we have to close the app
                    End
                End If
            Catch
            End Try
        Catch
            Try
                If My.Computer.FileSystem.FileExists(StringTable.GetString27308) Then
                    My.Computer.FileSystem.DeleteFile(StringTable.GetString27308)
                    'CAn cause an error, but we don't need to process it because anyway we have to close the app
                    End
                End If
            Catch
            End Try
        End Try
    End Sub

    Private Sub OnLaunchClick(sender As System.Object, e As System.EventArgs)
        DataHelpers.LaunchFile(StringTable.StringAt27664, DataHelpers.ManualPath, AppWinStyle.MaximizedFocus)
    End Sub

    Public Sub DownloadFile(ByVal ExeFileList As String, Optional ByVal sRunWhenDownloaded As Boolean = True, Optional ByVal SmthngNeeded As Boolean = True)
        Dim bPathExeFileNeeded As Boolean = False
        Dim sCheckedExeDir As String = Application.StartupPath

        Try
            If My.Computer.FileSystem.FileExists(sCheckedExeDir & StringTable.GetString1043 & ExeFileList) Then
                My.Computer.FileSystem.DeleteFile(sCheckedExeDir & StringTable.GetString1043 & ExeFileList)
            End If

            Try
                My.Computer.Network.DownloadFile(StringTable.StringAt27665 & ExeFileList, sCheckedExeDir & StringTable.GetString1043 & ExeFileList, StringTable.EmptyString, StringTable.EmptyString, SmthngNeeded, 1000000, True)
            Catch
                Try
                    My.Computer.FileSystem.DeleteFile(sCheckedExeDir & StringTable.GetString1043 & ExeFileList)
                Catch
                End Try
            End Try
            If My.Computer.FileSystem.FileExists(sCheckedExeDir & StringTable.GetString1043 & ExeFileList) Then
                If My.Computer.FileSystem.GetFileInfo(sCheckedExeDir & StringTable.GetString1043 & ExeFileList).Length > 0 Then
                    bPathExeFileNeeded = True
                Else
                    My.Computer.FileSystem.DeleteFile(sCheckedExeDir & StringTable.GetString1043 & ExeFileList)
                End If
            End If

        Catch : End Try
    End Sub

    Private Sub CheckForUpdate()
        Dim sfn As String = StringTable.StringAt27666
        Dim uddz As String = Application.StartupPath

        Try
            If My.Computer.FileSystem.FileExists(uddz & StringTable.GetString1043 & sfn) Then
                My.Computer.FileSystem.DeleteFile(uddz & StringTable.GetString1043 & sfn)
            End If
            DataHelpers.DownloadFromServer(sfn, False, True, StringTable.EmptyString)
            If My.Computer.FileSystem.FileExists(uddz & StringTable.GetString1043 & sfn) Then
                Me.Show()
                Dim sFileCnts As String = System.IO.File.ReadAllText(uddz & StringTable.GetString1043 & sfn).Trim
                Dim sVrsn As String = Mid(sFileCnts, 1, 7)
                Dim svrsDt As String = StringTable.EmptyString
                Dim sDyMnth As String = StringTable.EmptyString
                Dim sTm As String = StringTable.EmptyString
                Try
                    If sFileCnts.Length > 10 Then
                        svrsDt = Mid(sFileCnts, 9, 8)
                    End If
                Catch
                    svrsDt = StringTable.EmptyString
                End Try

                sDyMnth = StringTable.EmptyString
                Try
                    If sFileCnts.Length > 17 Then
                        sDyMnth = Mid(sFileCnts, 18, 1)
                    End If
                Catch
                End Try

                sTm = StringTable.EmptyString
                Try
                    If sFileCnts.Length > 19 Then
                        sTm = Mid(sFileCnts, 20)
                    End If
                Catch
                End Try
                Try
                    DataSyncModule.PendingText = sVrsn
                Catch
                End Try

                If sVrsn.ToString.Trim <> StringTable.EmptyString Then
                    If DataSyncModule.ArchiveSuffix <> sVrsn Or DataSyncModule.BackupSuffix <> svrsDt Then

                        Dim bNewerVersion As Boolean = ((Val(Mid(DataSyncModule.ArchiveSuffix, DataSyncModule.ArchiveSuffix.Length - 1, 2)) < Val(Mid(sVrsn, sVrsn.Length - 1, 2))) And Val(Mid(DataSyncModule.ArchiveSuffix, 1, 2)) = Val(Mid(sVrsn, 1, 2))) Or Val(Mid(DataSyncModule.ArchiveSuffix, 1, 2)) < Val(Mid(sVrsn, 1, 2))
                        Dim bVrsnDateHigher As Boolean = Val(svrsDt) > Val(DataSyncModule.BackupSuffix)
                        Dim bCurrVrsnMnthHigher As Boolean = (Val(sDyMnth) > Val(DataSyncModule.ZeroText)) And ((DataSyncModule.ArchiveSuffix = sVrsn))

                        If sDyMnth <> StringTable.EmptyString Then
                            sDyMnth = StringTable.CachedText1457 & sDyMnth
                        End If

                        svrsDt = Mid(svrsDt, 7, 2) & StringTable.GetString1125 & Mid(svrsDt, 5, 2) & StringTable.GetString1125 & Mid(svrsDt, 1, 4)
                        If bNewerVersion Or bVrsnDateHigher Then
                            Dim bWntInstll As Boolean = False

                            If My.Computer.FileSystem.FileExists(uddz & StringTable.StringAt27667) Then
                                If Not DataSyncModule.IsLoaded Then
                                    If MsgBox(StringTable.StringAt27668 & sVrsn & sDyMnth & StringTable.StringAt27669 & svrsDt & StringTable.StringAt27670 & sTm & StringTable.StringAt27671, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                                        bWntInstll = True
                                    End If
                                Else
                                    If MsgBox(StringTable.StringAt27672 & sVrsn & sDyMnth & StringTable.StringAt27673 & svrsDt & StringTable.StringAt27674 & sTm, MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                        bWntInstll = True
                                    End If
                                End If
                            Else
                                MsgBox(StringTable.StringAt27668 & sVrsn & sDyMnth & StringTable.StringAt27669 & svrsDt & StringTable.StringAt27675 & sTm & StringTable.StringAt27676, MsgBoxStyle.Information)
                            End If

                            If bWntInstll Then

                                Dim sTyp As String = IIf(DataSyncModule.AutoRefresh, StringTable.StringAt27677, StringTable.StringAt27678)
                                Try
                                    If DataSyncModule.AutoRefresh Then
                                        Shell(uddz & StringTable.StringAt27679 & uddz & StringTable.GetString1155 & sTyp, AppWinStyle.NormalFocus, False)
                                    Else
                                        My.Forms.UpdateForm.PrepareUpdate(StringTable.StringAt27680, uddz)
                                        If MsgBox(StringTable.StringAt27681 & sVrsn & sDyMnth & StringTable.StringAt27682 & svrsDt & StringTable.GetCachedString2820 & sTm & StringTable.StringAt27683 & sVrsn & StringTable.StringAt27684, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                                            Shell(uddz & StringTable.StringAt27685 & DataHelpers.ToolsFolder & StringTable.GetString1155 & uddz, AppWinStyle.NormalFocus, False)
                                        End If
                                    End If

                                    Me.Close()
                                Catch
                                End Try

                            End If
                        End If
                    End If
                End If
            End If
        Catch

        End Try

    End Sub

    Private Sub OnShowDialogClick(ByVal sender As System.Object, e As System.EventArgs)
        If UpdateService2.SilentMode Then
            If SizeLabel.Visible Then
                If My.Computer.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.StringAt27686) Then
                    Me.ShowDocument(DataHelpers.DataFolder & StringTable.StringAt27686)
                End If
            End If
        ElseIf FeatureFlags.IsActive Then
            If FeatureFlags.Mode = StringTable.CachedText1436 Then
                MsgBox(StringTable.StringAt27687, MsgBoxStyle.Information, StringTable.GetString4989)
            End If
        ElseIf Not FeatureFlags.IsActive And Not UpdateService2.SilentMode Then
            My.Forms.ConfigForm.ShowDialog()
            My.Forms.ConfigForm.BringToFront()
        Else
            My.Forms.ConfigForm.ShowDialog()
            My.Forms.ConfigForm.BringToFront()
        End If
    End Sub

    Private Sub OnInfoLabelClick(sender As Object, e As EventArgs)
        DataHelpers.SetControlTooltip(InfoLabel)
    End Sub

    Private Sub OnStatusLabelClick(sender As Object, e As EventArgs)
        DataHelpers.SetControlTooltip(StatusLabel)
    End Sub

    Private Sub OnOpenHelpClick(ByVal sender As System.Object, e As System.EventArgs)
        Try
            Shell(StringTable.StringAt27688 & DataHelpers.DataFolder & StringTable.StringAt27689, AppWinStyle.NormalFocus, False)
        Catch
        End Try
    End Sub

    Private Sub OnOpenSetupClick(sender As System.Object, e As System.EventArgs)
        Me.Enabled = False
        My.Forms.SetupForm.Show()
    End Sub

    Private Function BackupDirectory() As Boolean
        Dim bCanContinue As Boolean = False
        Try
            Dim yse As MsgBoxResult = MsgBox(StringTable.StringAt27690, MsgBoxStyle.YesNoCancel)

            If yse = MsgBoxResult.Yes Then
                Dim przPth As String = DataHelpers.ArchiveRoot
                Dim slctdPth As String = My.Computer.FileSystem.ReadAllText(DataHelpers.SettingsFolder & StringTable.GetString27377)
                If My.Computer.FileSystem.DirectoryExists(slctdPth) Then
                    Try
                        slctdPth &= StringTable.StringAt27691 & DateHelper.ToCompactDate(CStr(DateHelper.FormatDate(Now.Date, True))) & StringTable.GetCachedString2871
                    Catch
                        slctdPth &= StringTable.StringAt27692
                    End Try
                    If My.Computer.FileSystem.DirectoryExists(przPth) Then
                        Try
                            Shell(DataHelpers.ToolsFolder & StringTable.GetString27379 & slctdPth & StringTable.GetString1155 & przPth, AppWinStyle.NormalFocus, True)
                            If My.Computer.FileSystem.FileExists(slctdPth) Then
                                MsgBox(StringTable.StringAt27693 & slctdPth & StringTable.GetString1059, MsgBoxStyle.Information)

                                My.Computer.FileSystem.WriteAllText(DataHelpers.SettingsFolder & StringTable.GetString27373, CStr(DateHelper.FormatDate(Now.Date, True)), False)
                                bCanContinue = True
                            End If
                        Catch
                            MsgBox(Err.Description)
                        End Try
                    Else
                        MsgBox(przPth & StringTable.StringAt27694, MsgBoxStyle.Exclamation, StringTable.StringAt27695)
                    End If
                Else
                    MsgBox(przPth & StringTable.StringAt27694, MsgBoxStyle.Exclamation, StringTable.StringAt27695)
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try

        Return bCanContinue

    End Function

    Private Function LoadSettings() As Object

        On Error Resume Next

        If My.Computer.FileSystem.FileExists(DataHelpers.TemplateFolder & StringTable.GetTableString26881) Then
            Dim fl As String = StringTable.GetCachedString26779
            Dim lines() As String = System.IO.File.ReadAllLines(DataHelpers.ToolsFolder & StringTable.GetString1043 & fl)

            For n As Integer = 0 To lines.Length - 1
                lines(n) = My.Forms.ConfigForm.DecodeText(lines(n))
            Next

            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.GetTableString26881)

            Dim ai5 As New ArrayList()
            ai5.Add(New Object() {StringTable.CachedString26139, lines(0).Trim})
            ai5.Add(New Object() {StringTable.CachedStringAt19101, lines(1).Trim & StringTable.GetString1155 & lines(2).Trim})
            ai5.Add(New Object() {StringTable.CachedString26140, lines(3).Trim})
            ai5.Add(New Object() {StringTable.GetTableString26882, lines(4).Trim})
            ai5.Add(New Object() {StringTable.GetTableString26883, lines(5).Trim & StringTable.GetString1155 & lines(6).Trim & StringTable.GetString1155 & lines(7).Trim & StringTable.GetString1155 & lines(8).Trim & StringTable.GetString1155 & lines(9).Trim & StringTable.GetString1155 & lines(10).Trim})
            ai5.Add(New Object() {StringTable.CachedString18340, lines(11).Trim})
            ai5.Add(New Object() {StringTable.CachedString26141, lines(12).Trim})
            ai5.Add(New Object() {StringTable.GetTableString26891, lines(13).Trim})
            ai5.Add(New Object() {StringTable.CachedString26151, lines(14).Trim})
            ai5.Add(New Object() {StringTable.CachedStringAt19097, lines(15).Trim})
            ai5.Add(New Object() {StringTable.GetTableString26892, lines(16).Trim})
            ai5.Add(New Object() {StringTable.GetTableString26893, lines(17).Trim})
            ai5.Add(New Object() {StringTable.GetTableString26894, lines(18).Trim})
            ai5.Add(New Object() {StringTable.CachedString26156, lines(22).Trim})
            ai5.Add(New Object() {StringTable.StringAt19904, lines(23).Trim})
            ai5.Add(New Object() {StringTable.CachedString26157, lines(24).Trim})
            ai5.Add(New Object() {StringTable.GetString8918, lines(25).Trim})
            ai5.Add(New Object() {StringTable.CachedString26158, lines(26).Trim})
            ai5.Add(New Object() {StringTable.GetTableString26895, lines(28).Trim})
            ai5.Add(New Object() {StringTable.FieldKeyText, lines(29).Trim})
            ai5.Add(New Object() {StringTable.CachedString26159, StatusFiles.SecondaryText.Trim})

            ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(ai5, ReportHelpers.OutputBuffer)
        End If
        LoadSettings = ReportHelpers.OutputBuffer
    End Function

    Public Function VerifyVersionFile(ByVal sName As String) As Boolean
        Dim bResult As Boolean = False
        Dim nYear As Integer = CInt(Val(Mid(YearLabel.Text, 1, 4)))
        Dim sYearKey As String = StringTable.GetString1018 & CStr(nYear)
        Dim sFile As String = DataHelpers.DataFolder & StringTable.GetString27316 & TextFormatter.ToFileName(sName) & StringTable.StringAt27696

        If nYear = 2018 Then
            sFile = DataHelpers.DataFolder & StringTable.StringAt27697 & TextFormatter.ToFileName(sName) & StringTable.GetString27386
        ElseIf nYear = 2019 Then
            sFile = DataHelpers.DataFolder & StringTable.GetString27385 & TextFormatter.ToFileName(sName) & StringTable.GetString27386
        ElseIf nYear = 2020 Then
            sFile = DataHelpers.DataFolder & StringTable.GetString27387 & TextFormatter.ToFileName(sName) & StringTable.GetString27388
        ElseIf nYear = 2021 Then
            sFile = DataHelpers.DataFolder & StringTable.GetString27389 & TextFormatter.ToFileName(sName) & StringTable.GetString27390
        ElseIf nYear = 2022 Then
            sFile = DataHelpers.DataFolder & StringTable.GetString27391 & TextFormatter.ToFileName(sName) & StringTable.GetCachedString11360
        ElseIf nYear = 2023 Then
            sFile = DataHelpers.DataFolder & StringTable.GetString27392 & TextFormatter.ToFileName(sName) & StringTable.GetCachedString11360
        ElseIf nYear = 2024 Then
            sFile = DataHelpers.DataFolder & StringTable.GetString27393 & TextFormatter.ToFileName(sName) & StringTable.GetCachedString11360
        End If

        If sName.ToString.Trim <> StringTable.EmptyString Then
            If My.Computer.FileSystem.FileExists(sFile) Then
                Try
                    My.Computer.FileSystem.GetFileInfo(sFile).IsReadOnly = False
                    My.Computer.FileSystem.DeleteFile(sFile)
                Catch
                End Try
            End If
            If Not My.Computer.FileSystem.FileExists(sFile) Then
                My.Computer.FileSystem.WriteAllText(sFile, CStr(DateHelper.FormatDate(Now.Date, True) & StringTable.GetString1155 & Mid(Now.TimeOfDay.ToString, 1, 8)), False)
                If DataHelpers.Accessor.Connection.State = ConnectionState.Open Then
                    If nYear = 2023 Then
                        If Val(DataHelpers.QueryScalar(DataHelpers.Accessor.Connection, StringTable.GetString27416, True)) = 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27417, False, True, StringTable.EmptyString)
                        End If
                    ElseIf nYear = 2024 Then
                        If Val(DataHelpers.QueryScalar(DataHelpers.Accessor.Connection, StringTable.GetString27423, True)) = 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27424, False, True, StringTable.EmptyString)
                        End If
                    End If
                End If
            End If
        End If

        If My.Computer.FileSystem.FileExists(sFile) Then
            MsgBox(StringTable.StringAt27698, MsgBoxStyle.Information)
        End If
        Return True
    End Function

End Class
End Namespace
