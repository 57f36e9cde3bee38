Imports App.Forms
Imports Localization

Namespace App
Module UpdateService
    Public Function RunUpdateCycle(Optional ByVal forceApply As Boolean = False, Optional ByVal performUpdate As Boolean = True) As Boolean
        Dim result As Boolean = False
        FeatureFlags.CacheFolder = DataHelpers.ArchiveRoot & StringTable.GetCachedString11358()
        If Not My.Computer.FileSystem.DirectoryExists(FeatureFlags.CacheFolder) Then
            Try
                My.Computer.FileSystem.CreateDirectory(FeatureFlags.CacheFolder)
            Catch
            End Try
        End If
        FeatureFlags.HasState = False
        FeatureFlags.ProductCode = StringTable.CachedString473()
        FeatureFlags.StateFile = StringTable.StateFilePrefix() & FeatureFlags.ProductCode.ToLower & StringTable.GetCachedString11357()
        FeatureFlags.StateBackupFile = StringTable.StateFilePrefix() & FeatureFlags.ProductCode.ToLower & StringTable.GetCachedString11359()
        FeatureFlags.StateLogFile = StringTable.StateFilePrefix() & FeatureFlags.ProductCode.ToLower & StringTable.GetCachedString11360()
        FeatureFlags.StateExtraFile = StringTable.StateFilePrefix() & FeatureFlags.ProductCode.ToLower & StringTable.GetCachedString11361()
        FeatureFlags.DatedPackageFile = FeatureFlags.ProductCode.ToLower & Mid(Now.Year, 3, 2) & TextFormatter.PadText(Now.Day, 2, "0"c) & TextFormatter.PadText(Now.Month, 2, "0"c) & StringTable.GetCachedString11357()
StartCycle:
        stateLoaded = LoadUpdateState(performUpdate)
        If Not performUpdate Then
            FeatureFlags.StateAvailable = FeatureFlags.HasState
            FeatureFlags.UpdateAllowed = False
            If FeatureFlags.HasState Then
                If FeatureFlags.SlotCount > 0 Then
                    If FeatureFlags.MachineAllowed Then
                        If FeatureFlags.ModeActive Then
                            FeatureFlags.UpdateAllowed = True
                            If Not My.Computer.FileSystem.FileExists(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.DatedPackageFile) Then
                                Call MsgBox(StringTable.GetCachedString11362(), MsgBoxStyle.Exclamation, StringTable.GetCachedString11363())
                            End If
                        Else
                            Call MsgBox(StringTable.GetCachedString11364(), MsgBoxStyle.Exclamation, StringTable.WarningTitle1())
                        End If
                    Else
                        Call MsgBox(StringTable.GetCachedString11366(), MsgBoxStyle.Exclamation, StringTable.WarningTitle2())
                    End If
                Else
                    If FeatureFlags.ExtraSlotCount <= 0 Then
                        Call MsgBox(StringTable.GetCachedString11368(), MsgBoxStyle.Exclamation, StringTable.WarningTitle3())
                    End If
                End If
            End If
        Else
            If FeatureFlags.KeyRejected Then
                FeatureFlags.SyncPackages(FeatureFlags.ProductCode)
                FeatureFlags.ApplyPending()
                GoTo CheckPackage
            End If
VerifyStep:
            If FeatureFlags.VerifyPackage(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.DatedPackageFile) Then
                If Not stateLoaded Then ProcessPendingUpdate()
            ElseIf forceApply Then
                FeatureFlags.ApplyPending()
            ElseIf FeatureFlags.ModePending Then
                ProcessPendingUpdate()
            ElseIf FeatureFlags.RecordId <> StringTable.BlankText() Then
                FeatureFlags.ClearPackages(FeatureFlags.ProductCode)
                FeatureFlags.SyncPackages(FeatureFlags.ProductCode)
                FeatureFlags.ApplyPending()
            ElseIf MoveDownloadedFiles(FeatureFlags.ProductCode) Then
                GoTo StartCycle
            End If
CheckPackage:
            If Not My.Computer.FileSystem.FileExists(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.DatedPackageFile) Then
                If FeatureFlags.RetryDownload(FeatureFlags.ProductCode) Then GoTo VerifyStep
            Else
                FeatureFlags.InstallPackage(FeatureFlags.ProductCode)
            End If
            FeatureFlags.StateAvailable = FeatureFlags.HasState
            FeatureFlags.UpdateAllowed = FeatureFlags.ModeActive
            If FeatureFlags.KeyRejected Then
                FeatureFlags.UpdateAllowed = False
                FeatureFlags.StateAvailable = True
                FeatureFlags.ModePending = False
                Call MsgBox(StringTable.GetCachedString11370(), MsgBoxStyle.Exclamation, StringTable.WarningTitle4())
                DeleteCachedFiles()
            End If
        End If
        Return FeatureFlags.UpdateAllowed
    End Function
    Public Sub DeleteCachedFiles()
        Try
            My.Computer.FileSystem.DeleteFile(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.StateFile)
        Catch
        End Try
        Try
            My.Computer.FileSystem.DeleteFile(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.StateBackupFile)
        Catch
        End Try
        Try
            My.Computer.FileSystem.DeleteFile(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.StateLogFile)
        Catch
        End Try
        Try
            My.Computer.FileSystem.DeleteFile(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.DatedPackageFile)
        Catch
        End Try
        Try
            My.Computer.FileSystem.DeleteFile(FeatureFlags.CacheFolder & StringTable.GetCachedString11355())
        Catch
        End Try
        FeatureFlags.SyncPackages(FeatureFlags.ProductCode)
    End Sub
    Public Function LoadUpdateState(Optional ByVal verifyKey As Boolean = True) As Boolean
        Dim loaded As Boolean = False
        Dim content As String
        Dim sections() As String
        Dim extraParts() As String
        Dim moreParts() As String
        Dim fields() As String
        Dim listText As String
        Dim machineList As String
        Dim lines() As String
        Dim lastIndex As Integer
        Dim index As Integer
        FeatureFlags.HasState = False
        FeatureFlags.ModeRefresh = False
        FeatureFlags.ModeActive = False
        FeatureFlags.ModePending = False
        FeatureFlags.MachineAllowed = False
        FeatureFlags.RecordId = StringTable.BlankText()
        FeatureFlags.RecordValue = StringTable.BlankText()
        FeatureFlags.RecordMode = StringTable.BlankText()
        FeatureFlags.RecordExtra = StringTable.BlankText()
        FeatureFlags.RecordCode = StringTable.BlankText()
        FeatureFlags.SlotCount = 0
        FeatureFlags.RecordNote = StringTable.BlankText()
        If My.Computer.FileSystem.FileExists(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.StateFile) Then
            content = FeatureFlags.DecodeText(My.Computer.FileSystem.ReadAllText(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.StateFile))
            ReDim sections(5)
            ReDim extraParts(5)
            ReDim moreParts(5)
            sections = content.Trim.Split("^"c)
            content = sections(0).Trim
            fields = content.Trim.Split("?"c)
            Try
                ReportHelpers.FillArrayRange(UpdateService2.PendingItems, StringTable.BlankText(), 0)
                Try
                    UpdateService2.PendingItems = sections(1).Split("?"c)
                Catch

                End Try
            Catch

            End Try
            If fields.Length > 0 Then
                Try
                    FeatureFlags.RecordId = fields(0)
                    FeatureFlags.RecordValue = fields(1)
                    FeatureFlags.RecordMode = fields(2)
                    loaded = True
                    Try
                        FeatureFlags.ProductKey = FeatureFlags.ReadSetting(StringTable.CachedString700(), False)
                    Catch

                    End Try
                    Try
                        If IsNothing(FeatureFlags.ProductKey) Then
                            FeatureFlags.ProductKey = StringTable.DefaultKey()
                        ElseIf FeatureFlags.ProductKey = StringTable.BlankText() Then
                            FeatureFlags.ProductKey = StringTable.DefaultKey()
                        ElseIf FeatureFlags.ProductKey.Length < 6 Then
                            FeatureFlags.ProductKey = StringTable.DefaultKey()
                        End If
                    Catch
                    End Try
                    If fields.Length > 3 Then
                        FeatureFlags.RecordExtra = fields(3)
                        FeatureFlags.SlotCount = Val(fields(4).ToString)
                        FeatureFlags.RecordCode = fields(5)
                        FeatureFlags.RecordNote = fields(6)
                        Try
                            If fields(4).ToString <> StringTable.BlankText() Then
                                If fields(4).ToString = StringTable.GetCachedString11330() Then
                                    FeatureFlags.SlotCount = 99
                                    UpdateService2.FallbackUsed = True
                                Else
                                    FeatureFlags.SlotCount = Val(fields(4).ToString)
                                End If
                            End If

                        Catch

                        End Try
                        Try
                            If fields(7).ToString <> StringTable.BlankText() Then
                                If fields(7).ToString = StringTable.GetCachedString11330() Then
                                    FeatureFlags.ExtraSlotCount = 99
                                    UpdateService2.FallbackUsed = True
                                Else
                                    FeatureFlags.ExtraSlotCount = Val(fields(7).ToString)
                                End If
                            End If

                        Catch

                        End Try
                        Try
                            UpdateService2.SecondaryTag = fields(8)
                        Catch

                        End Try
                        Try
                            FeatureFlags.LimitOne = fields(9)
                            FeatureFlags.LimitTwo = fields(10)
                        Catch

                        End Try
                        If verifyKey Then
                            If FeatureFlags.RecordMode = StringTable.GetCachedString2874() Then
                                If Not FeatureFlags.ValidateKey(FeatureFlags.ProductKey, FeatureFlags.RecordCode) Then
                                    FeatureFlags.KeyRejected = True
                                End If
                            End If
                        Else
                            If My.Computer.FileSystem.FileExists(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.MachineListFile) Then
                                listText = FeatureFlags.DecodeText(My.Computer.FileSystem.ReadAllText(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.MachineListFile))
                                machineList = StringTable.BlankText()
                                If listText <> StringTable.BlankText() Then
                                    lines = listText.Split(ControlChars.Cr)
                                    lastIndex = lines.Length - 1
                                    For index = 0 To lastIndex
                                        Try
                                            If lines(index).Trim <> StringTable.BlankText() Then
                                                machineList = machineList & TextFormatter.FormatLine(lines(index)) & StringTable.CachedText1528()
                                            End If
                                        Catch

                                        End Try
                                    Next
                                    If machineList.ToUpper.IndexOf(StringTable.GetString5740() & My.Computer.Name.ToUpper & StringTable.GetString5740()) >= 0 Then
                                        FeatureFlags.MachineAllowed = True

                                    Else

                                    End If

                                End If
                            Else

                            End If
                            If Not FeatureFlags.MachineAllowed Then
                                If IsNameInDatabase(My.Computer.Name) Then
                                    FeatureFlags.MachineAllowed = True
                                End If
                            End If
                        End If

                    End If
                Catch
                End Try
            End If
        End If
        If FeatureFlags.RecordId <> StringTable.BlankText() Then
            FeatureFlags.HasState = True
        Else
            Try
                My.Computer.FileSystem.DeleteFile(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.StateFile)
            Catch
            End Try
            loaded = False
        End If
        Select Case FeatureFlags.RecordMode
            Case StringTable.GetCachedString2874()
                If FeatureFlags.RecordValue <> StringTable.BlankText() Then
                    FeatureFlags.ModeActive = True
                End If
            Case StringTable.GetCachedString11331()
                FeatureFlags.ModeRefresh = True
            Case StringTable.GetCachedString11332()
                If FeatureFlags.RecordValue <> StringTable.BlankText() Then
                    FeatureFlags.ModePending = True
                End If
            Case Else
        End Select
        Return loaded
    End Function
    Private stateLoaded As Boolean = False
    Public Function ProcessPendingUpdate() As Boolean
        Dim processed As Boolean = False
        If FeatureFlags.ModePending Then
            My.Forms.MainForm.StatusLabel.Text = StringTable.StatusText1()
            My.Forms.MainForm.StatusLabel.Update()
            processed = FeatureFlags.RequestUpdate(FeatureFlags.ProductCode, FeatureFlags.ProductKey, FeatureFlags.RecordId, StringTable.ModeCode(), StringTable.BlankText(), FeatureFlags.UpdateOption, True, 1000, -1, StringTable.BlankText())
            stateLoaded = LoadUpdateState(True)
            If stateLoaded Then
                FeatureFlags.VerifyPackage(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.DatedPackageFile)
            End If
        ElseIf FeatureFlags.ModeRenewal Then
            My.Forms.MainForm.StatusLabel.Text = StringTable.StatusText2()
            My.Forms.MainForm.StatusLabel.Update()
            processed = FeatureFlags.RequestUpdate(FeatureFlags.ProductCode, FeatureFlags.ProductKey, FeatureFlags.RecordId, StringTable.ModeCode(), StringTable.BlankText(), FeatureFlags.UpdateOption, True, 1000, -1, StringTable.BlankText())
            stateLoaded = LoadUpdateState(True)
            If stateLoaded Then
                FeatureFlags.VerifyPackage(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.DatedPackageFile)
            End If
        ElseIf FeatureFlags.ModeRefresh Then
            My.Forms.MainForm.StatusLabel.Text = StringTable.StatusText3()
            My.Forms.MainForm.StatusLabel.Update()
            processed = FeatureFlags.RequestUpdate(FeatureFlags.ProductCode, FeatureFlags.ProductKey, FeatureFlags.RecordId, StringTable.GetCachedString2874(), StringTable.BlankText(), FeatureFlags.UpdateOption, True, 1000, -1, StringTable.BlankText())
            stateLoaded = LoadUpdateState(True)
            If stateLoaded Then
                FeatureFlags.VerifyPackage(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.DatedPackageFile)
            End If
        ElseIf FeatureFlags.ModeActive Then
            processed = FeatureFlags.ModeActive
        ElseIf FeatureFlags.HasState Then
            processed = False
        End If
        Return processed
    End Function
    Public Sub CommitPendingUpdate()
        If FeatureFlags.RecordId <> StringTable.BlankText() Then
            Try
                My.Computer.FileSystem.DeleteFile(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.ProductCode.ToLower & StringTable.GetCachedString11354())
            Catch

            End Try
            FeatureFlags.ApplyPending()
        Else
            FeatureFlags.RequestUpdate(FeatureFlags.ProductCode, FeatureFlags.ProductKey, StringTable.BlankText(), StringTable.GetCachedString11329(), StringTable.BlankText(), FeatureFlags.UpdateOption, True, 1000, -1, StringTable.BlankText())
            LoadUpdateState(True)
        End If

    End Sub
    Public Function IsNameInDatabase(ByVal name As String) As Boolean
        Dim found As Boolean = False
        Dim access As New DataHelpers.DataAccessor
        If My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.DatabaseFileName()) Then
            Try
                access.Connection = New OleDb.OleDbConnection(StringTable.GetString1037() & DataHelpers.ArchiveRoot & StringTable.ConnectionSuffix())
                access.Connection.Open()
                If access.Connection.State = ConnectionState.Open Then
                    access.Command = New OleDb.OleDbCommand(StringTable.NameQuery(), access.Connection)
                    access.Reader = access.Command.ExecuteReader()
                    Do While access.Reader.Read
                        Try
                            If name.ToUpper.Trim = access.Reader(StringTable.NameColumn()).ToString.ToUpper.Trim Then
                                found = True
                                Exit Do
                            End If
                        Catch

                        End Try

                    Loop
                    DataHelpers.ReleaseCommand(access.Command, access.Reader, Nothing)
                End If
                access.Connection.Close()
            Catch
                MsgBox(Err.Description.Replace(StringTable.ErrorMarker(), StringTable.BlankText()))
            End Try
        Else
            MsgBox(StringTable.MissingDatabaseMessage())
        End If
        Return found
    End Function
    Public Function MoveDownloadedFiles(ByVal productCode As String) As Boolean
        Dim moved As Boolean = False
        Dim downloadFolder As String = DataHelpers.ArchiveRoot & StringTable.GetCachedString11356()
        Try
            Dim pattern As String = productCode.ToLower & StringTable.GetCachedString11354()
            For Each filePath As String In My.Computer.FileSystem.GetFiles(downloadFolder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, pattern)
                Try
                    Dim slashIndex As Integer = filePath.LastIndexOf(StringTable.GetString1043())
                    My.Computer.FileSystem.MoveFile(filePath, FeatureFlags.CacheFolder & StringTable.GetString1043() & filePath.Substring(slashIndex + 1))
                Catch

                End Try
            Next
        Catch

        End Try
        Try
            If My.Computer.FileSystem.FileExists(downloadFolder & StringTable.GetString1043() & FeatureFlags.StateFile) Then
                My.Computer.FileSystem.MoveFile(downloadFolder & StringTable.GetString1043() & FeatureFlags.StateFile, FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.StateFile)
            End If
        Catch

        End Try
        If My.Computer.FileSystem.FileExists(FeatureFlags.CacheFolder & StringTable.GetString1043() & FeatureFlags.StateFile) Then
            moved = True
        End If

        Return moved
    End Function
End Module
End Namespace
