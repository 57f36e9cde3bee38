' When called with a row selected in ItemsView, this code checks that row's record against the
' database and prepares it for editing. OnRowSelected decides whether a key prompt is needed and
' otherwise calls SaveRecord. SaveRecord checks two numbers against DataHelpers.RunCounter and
' copies the row's cells into DataHelpers fields. It then creates working folders and builds
' archive paths from the record id, page and run counter, opens DataHelpers.DataConnection and
' DataHelpers.Db on those paths, and runs sync, import and export steps. Because the paths live in
' shared fields, each one is assigned before the call that follows it.
Imports App
Imports App.Forms
Imports Localization
Imports Reports

Namespace DataEntry
Partial Public Class DataSetupForm
    Inherits Form

    ''' <summary>
    ''' The record id is read from the current row's IdColumn and appended to each query text. When
    ''' the first scalar equals GetString1018 the user only gets a message. When the original title
    ''' equals DefaultText, SaveRecord runs at once. Any other title shows the key panel instead.
    ''' </summary>
    Private Sub OnRowSelected(ByVal sender As Object, ByVal e As EventArgs)
        Dim startSave As Boolean = False
        ' Cleared on every selection so nothing from a previous row carries over.
        _pendingSeparator = ""
        Try
            _isLocked = False
            ' _isDirty is True only when the scalar result equals the GetString1018 text; any
            ' other value, including a differing empty result, leaves it False.
            _isDirty = IIf(DataHelpers.QueryScalar(DataHelpers.Accessor.connectionString, StringTable.CachedText24361() & ItemsView.CurrentRow.Cells(IdColumn.Name).Value, True) = StringTable.GetString1018(), True, False)
            If _isDirty Then
                MsgBox(StringTable.CachedText24362(), MsgBoxStyle.Information)
                ItemsView.Focus()
            Else
                _originalTitle = Trim(DataHelpers.QueryScalar(DataHelpers.Accessor.connectionString, StringTable.CachedText24294() & ItemsView.CurrentRow.Cells(IdColumn.Name).Value, True))
                _displayTitle = Trim(DataHelpers.QueryScalar(DataHelpers.Accessor.connectionString, StringTable.CachedText24295() & ItemsView.CurrentRow.Cells(IdColumn.Name).Value, True))

                KeyTextBox.Text = StringTable.DefaultText()
                SecondKeyTextBox.Text = _displayTitle
                ' This branch runs only when _isDirty is False, so the check box is always cleared
                ' here.
                LockedCheckBox.Checked = _isDirty

                If _originalTitle = StringTable.DefaultText() Then
                    startSave = True
                Else
                    ' Disabling ItemsPanel stops another row from being picked while the key panel
                    ' waits; SaveRecord is not called on this path.
                    ItemsPanel.Enabled = False
                    SearchPanel.Visible = False
                    KeyPromptLabel.Visible = True
                    KeyPanel.Visible = True
                    KeyPanel.BringToFront()
                    KeyTextBox.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        ' Called outside the Try, so an exception thrown inside SaveRecord is not caught by the
        ' handler above and passes to this method's caller.
        If startSave Then SaveRecord()
    End Sub

    Private Sub SaveRecord()
        DataHelpers.CurrentRecordId = ItemsView.CurrentRow.Cells(IdColumn.Name).Value
        Try
            ' If either query throws or returns something that cannot become an Integer, the empty
            ' Catch below swallows it and setup continues as though the check had passed.
            Dim lockUser As Integer = DataHelpers.QueryScalar(DataHelpers.Accessor.connectionString, StringTable.CachedText24363() & DataHelpers.CurrentRecordId, False)
            Dim lockUser2 As Integer = DataHelpers.QueryScalar(DataHelpers.Accessor.connectionString, StringTable.CachedText24364() & DataHelpers.CurrentRecordId, False)
            ' Passes when lockUser is 0 or at most RunCounter, and lockUser2 is 0 or greater than
            ' RunCounter. With RunCounter 5: lockUser 3 and lockUser2 0 pass; lockUser 7 blocks;
            ' lockUser2 4 blocks.
            If ((lockUser = 0 Or lockUser <= DataHelpers.RunCounter) And (lockUser2 = 0 Or lockUser2 > DataHelpers.RunCounter)) Then
            Else
                ' A blocked case always has at least one nonzero value, so the middle segment
                ' always appears; each value's own segment is added only when that value is above
                ' 0.
                MsgBox(StringTable.GetString1059() & ItemsView.CurrentRow.Cells(CodeColumn.Name).Value & StringTable.CachedText24365() & IIf(lockUser > 0 Or lockUser2 > 0, StringTable.CachedText24366(), StringTable.DefaultText()) & IIf(lockUser > 0, StringTable.CachedText24367() & lockUser, StringTable.DefaultText()) & IIf(lockUser2 > 0, StringTable.GetCachedString8131() & lockUser2, StringTable.DefaultText()) & StringTable.CachedText24368(), MsgBoxStyle.Information)
                Return
            End If
        Catch ex As Exception
        End Try
        ' Trimmed copies are kept on DataHelpers for the load and sync steps further down.
        DataHelpers.RecordCode = ItemsView.CurrentRow.Cells(CodeColumn.Name).Value.ToString.Trim
        DataHelpers.RecordName = ItemsView.CurrentRow.Cells(NameColumn.Name).Value.ToString.Trim
        DataHelpers.RecordRegion = ItemsView.CurrentRow.Cells(RegionColumn.Name).Value.ToString.Trim
        DataHelpers.RecordCategory = ItemsView.CurrentRow.Cells(CategoryColumn.Name).Value.ToString.Trim
        ' Status, type and date are assigned without ToString or Trim, so they take the cell value
        ' through implicit conversion.
        DataHelpers.RecordStatus = ItemsView.CurrentRow.Cells(StatusColumn.Name).Value
        DataHelpers.RecordType = ItemsView.CurrentRow.Cells(TypeColumn.Name).Value
        DataHelpers.RecordDate = ItemsView.CurrentRow.Cells(DateColumn.Name).Value
        DataHelpers.RecordAccount = ItemsView.CurrentRow.Cells(AccountColumn.Name).Value.ToString.Trim
        DataHelpers.RecordNote = ItemsView.CurrentRow.Cells(NoteColumn.Name).Value.ToString.Trim
        DataHelpers.WorkFolder = DataHelpers.DataRoot & StringTable.CachedText24369()
        Try
            If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.WorkFolder) Then My.Computer.FileSystem.CreateDirectory(DataHelpers.WorkFolder)
        Catch ex As Exception
            ' On failure the folder path is reset, the error is shown and setup stops before any
            ' connection is opened.
            DataHelpers.WorkFolder = DataHelpers.DataRoot & StringTable.CachedText24369()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return
        End Try
        Dim folderName As String = StringTable.DefaultText()
        Try
            ' The record code is fitted to 15 characters and several texts are replaced with
            ' CachedText1435. The same text and the record id are then appended. If any step
            ' throws, the name is just the id, for example 42 becomes "42".
            folderName = TextFormatter.FitToWidth(DataHelpers.RecordCode, 15, " "c).Trim.Replace(StringTable.GetString1155(), StringTable.CachedText1435()).Trim.Replace(StringTable.InvalidCharText(), StringTable.CachedText1435()).Replace(StringTable.CachedText1480(), StringTable.CachedText1435()).Replace(StringTable.CachedText24370(), StringTable.CachedText1435()).Replace(StringTable.CachedText1457(), StringTable.CachedText1435()) & StringTable.CachedText1435() & DataHelpers.CurrentRecordId
        Catch ex As Exception
            folderName = CStr(DataHelpers.CurrentRecordId)
        End Try
        DataHelpers.WorkFolder = DataHelpers.WorkFolder & StringTable.GetString1043() & folderName

        ' Outside a Try, so a failure to create this folder ends SaveRecord with an exception.
        If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.WorkFolder) Then My.Computer.FileSystem.CreateDirectory(DataHelpers.WorkFolder)

        Try
            ' The id is zero-padded to five digits and followed by the run counter. With id 42 and
            ' counter 3, the tail is "00042", the GetString1043 text, then "3". Failures are
            ' ignored.
            ReportExporter.TempFolder = ReportExporter.OutputFolder & StringTable.GetCachedText12791() & TextFormatter.PadStart(CStr(DataHelpers.CurrentRecordId), 5, "0"c) & StringTable.GetString1043() & DataHelpers.RunCounter
            If Not My.Computer.FileSystem.DirectoryExists(ReportExporter.TempFolder) Then My.Computer.FileSystem.CreateDirectory(ReportExporter.TempFolder)
        Catch ex As Exception
        End Try
        Try
            ReportExporter.OutputSubfolder = DataHelpers.DataRoot & StringTable.CachedString9720() & TextFormatter.PadStart(CStr(DataHelpers.CurrentRecordId), 5, "0"c) & StringTable.GetString1043() & DataHelpers.RunCounter
            If Not My.Computer.FileSystem.DirectoryExists(ReportExporter.OutputSubfolder) Then My.Computer.FileSystem.CreateDirectory(ReportExporter.OutputSubfolder)
        Catch ex As Exception
        End Try
        Try
            AppUtils.CurrentLabel = DataHelpers.DataRoot & StringTable.CachedText24371()
            If Not My.Computer.FileSystem.DirectoryExists(AppUtils.CurrentLabel) Then My.Computer.FileSystem.CreateDirectory(AppUtils.CurrentLabel)
            ' The second value is only stored; the folder checked and created next is
            ' BrowserSession.WorkPath.
            AppUtils.CurrentLabel = DataHelpers.DataRoot & StringTable.GetString10373() & TextFormatter.PadStart(CStr(DataHelpers.CurrentRecordId), 5, "0"c) & StringTable.CachedText1435() & DataHelpers.RecordAccount
            If Not My.Computer.FileSystem.DirectoryExists(BrowserSession.WorkPath) Then My.Computer.FileSystem.CreateDirectory(BrowserSession.WorkPath)
        Catch ex As Exception
        End Try

        DataHelpers.StatusText = StringTable.DefaultText()
        ' State is reset before either branch below loads a record.
        DataHelpers.ResetState()
        Try
            ' Kind 1 uses the record id as the page and runs its own full sequence, then returns
            ' before the generic path. If any step here throws, the error is shown and setup
            ' stops without running the generic path below.
            If ItemsView.CurrentRow.Cells(KindColumn.Name).Value = 1 Then
                PageNumber = DataHelpers.CurrentRecordId
                DataHelpers.CurrentPage = PageNumber

                RecordCodeLabel.Text = DataHelpers.RecordCode
                ' BasePath must be set before CreateExportFile(3) and before the connection string
                ' below is built from it.
                DataHelpers.BasePath = DataHelpers.ArchiveRoot & StringTable.GetFolderPrefix() & PageNumber
                DataSyncModule.CreateExportFile(3)
                DataHelpers.LoadRecord(PageNumber)
                DataHelpers.DataConnection.Open(StringTable.GetString1037() & DataHelpers.BasePath & StringTable.GetStringSlot2320() & StatusFiles.TitleText)
                ' The Finally closes DataConnection even when a step throws; the exception then
                ' reaches the outer Catch, which shows it and returns.
                Try
                    CreateDataFiles()
                    BalanceTools.ExportRecords()
                    TransferValues(False)
                    DataHelpers.ReadSettingsRow(CInt(DataHelpers.SettingsIndex), DataHelpers.DataConnection.connectionString, 0)
                    BalanceTools.ImportRecord(DataHelpers.Accessor.connectionString, DataHelpers.DataConnection.connectionString, False)
                    BalanceTools.SyncRecordsDetailed(DataHelpers.Accessor.connectionString, DataHelpers.DataConnection.connectionString, DataHelpers.SettingsStore(DataHelpers.SyncKey))
                    BalanceTools.SyncRecords(DataHelpers.Accessor.connectionString, DataHelpers.DataConnection.connectionString, DataHelpers.SettingsStore(DataHelpers.SyncKey))
                Finally
                    DataHelpers.DataConnection.Close(DataHelpers.DataConnection)
                End Try
                ' Unlike the generic path, this path leaves the form open with the editor panel
                ' shown.
                EditorPanel.Visible = True
                GridPanel.Visible = False

                ShowEditor()
                Return
            Else
                ' Other kinds start with page 0; kind 2 overwrites it from PageColumn just below.
                PageNumber = 0
                DataHelpers.CurrentPage = 0
                RecordCodeLabel.Text = StringTable.StringAt24067()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return
        End Try

        ' Kind 2 nests the record under the page folder. BasePath is ArchiveRoot plus prefix plus
        ' page, CurrentPath is BasePath, id and run counter, and PreviousBasePath is BasePath and
        ' id. CreateExportFile(3) comes only after BasePath is set, and 4 only after CurrentPath
        ' is set.
        If ItemsView.CurrentRow.Cells(KindColumn.Name).Value = 2 Then
            PageNumber = ItemsView.CurrentRow.Cells(PageColumn.Name).Value
            DataHelpers.CurrentPage = PageNumber
            DataHelpers.BasePath = DataHelpers.ArchiveRoot & StringTable.GetFolderPrefix() & PageNumber

            DataSyncModule.CreateExportFile(3)

            DataHelpers.CurrentPath = DataHelpers.BasePath & StringTable.GetString1043() & DataHelpers.CurrentRecordId & StringTable.GetString1043() & DataHelpers.RunCounter
            DataSyncModule.CreateExportFile(4)
            DataHelpers.PreviousBasePath = DataHelpers.BasePath & StringTable.GetString1043() & DataHelpers.CurrentRecordId
        Else
            DataHelpers.CurrentPage = 0
            ' Other kinds use ArchiveRoot and the id, so with id 42 and counter 3, CurrentPath is
            ' that folder, the GetString1043 text, and "3", and PreviousBasePath equals BasePath.
            DataHelpers.BasePath = DataHelpers.ArchiveRoot & StringTable.GetString1043() & DataHelpers.CurrentRecordId
            DataSyncModule.CreateExportFile(3)

            DataHelpers.CurrentPath = DataHelpers.BasePath & StringTable.GetString1043() & DataHelpers.RunCounter
            DataSyncModule.CreateExportFile(4)

            DataHelpers.PreviousBasePath = DataHelpers.BasePath
        End If

        ' These opens sit outside any Try, so a failure leaves SaveRecord through its caller.
        DataHelpers.DataConnection.Open(StringTable.GetString1037() & DataHelpers.BasePath & StringTable.GetStringSlot2320() & StatusFiles.TitleText)

        DataHelpers.Db.Open(StringTable.GetString1037() & DataHelpers.CurrentPath & StringTable.GetString1044() & StatusFiles.TitleText)
        ' The statement built around RunCounter runs only when the query returns 0, so a nonzero
        ' result skips it.
        If DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText24372() & DataHelpers.RunCounter, True) = 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.CachedText24373() & DataHelpers.RunCounter & StringTable.CachedText24374(), True, True, StringTable.DefaultText())
        DataHelpers.LoadRecord(DataHelpers.CurrentRecordId)
        ' Kind 2 skips this sync and the value transfer here.
        If ItemsView.CurrentRow.Cells(KindColumn.Name).Value <> 2 Then
            BalanceTools.SyncRecordsDetailed(DataHelpers.Accessor.connectionString, DataHelpers.DataConnection.connectionString, DataHelpers.SettingsStore(DataHelpers.SyncKey))
            BalanceTools.SyncRecords(DataHelpers.Accessor.connectionString, DataHelpers.DataConnection.connectionString, DataHelpers.SettingsStore(DataHelpers.SyncKey))
            TransferValues(False)
        End If
        If DataHelpers.UseAltRoot Then
            ' Replaces WorkFolder only when UseAltRoot is set and the upper-cased DataRoot
            ' contains the CachedText24375 text.
            If Not DataHelpers.DataRoot.ToUpper.IndexOf(StringTable.CachedText24375()) < 0 Then DataHelpers.WorkFolder = StringTable.CachedText24376()
        End If

        ' CreateDataFiles is skipped for kind 2, but PrepareDataFiles runs for every kind.
        If ItemsView.CurrentRow.Cells(KindColumn.Name).Value <> 2 Then CreateDataFiles()
        PrepareDataFiles()

        Try
            ' When the Db query gives 0, the previous run's folder (RunCounter - 1, so 2 when the
            ' counter is 3) is checked along with a file inside it. If both exist, Archiver is
            ' opened on it for ExportRecords(False) and closed in the Finally.
            If Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.CachedText24377(), False)) = 0 Then
                If ItemsView.CurrentRow.Cells(KindColumn.Name).Value = 2 Then
                    If My.Computer.FileSystem.DirectoryExists(DataHelpers.PreviousBasePath & StringTable.GetString1043() & (DataHelpers.RunCounter - 1)) Then
                        If My.Computer.FileSystem.FileExists(DataHelpers.PreviousBasePath & StringTable.GetString1043() & (DataHelpers.RunCounter - 1) & StringTable.GetCachedText12601()) Then
                            DataHelpers.Archiver.Open(StringTable.LazyString1955() & DataHelpers.PreviousBasePath & StringTable.GetString1043() & (DataHelpers.RunCounter - 1) & StringTable.GetString1044() & StatusFiles.TitleText & StringTable.GetSuffixText())
                            Try
                                BalanceTools.ExportRecords(False)
                            Finally
                                DataHelpers.Archiver.Close(DataHelpers.Archiver)
                            End Try
                        End If
                    End If
                Else
                    If My.Computer.FileSystem.DirectoryExists(DataHelpers.ArchiveRoot & StringTable.GetString1043() & DataHelpers.CurrentRecordId & StringTable.GetString1043() & (DataHelpers.RunCounter - 1)) Then
                        If My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.GetString1043() & DataHelpers.CurrentRecordId & StringTable.GetString1043() & (DataHelpers.RunCounter - 1) & StringTable.GetCachedText12601()) Then
                            ' For kinds other than 2, BasePath equals the ArchiveRoot and id
                            ' folder checked above, so this opens the same place.
                            DataHelpers.Archiver.Open(StringTable.LazyString1955() & DataHelpers.BasePath & StringTable.GetString1043() & (DataHelpers.RunCounter - 1) & StringTable.GetString1044() & StatusFiles.TitleText & StringTable.GetSuffixText())
                            Try
                                BalanceTools.ExportRecords(False)
                            Finally
                                DataHelpers.Archiver.Close(DataHelpers.Archiver)
                            End Try
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' The error is shown but setup continues.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Try
            If Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.CachedText24378(), False)) = 0 Then
                ' Runs only when the second Db query gives 0; any error is ignored.
                My.Forms.OptionsForm.ApplyDefaults()
            End If
        Catch ex As Exception
        End Try

        ' These loads run for every kind, after both connections have been opened.
        DataHelpers.LoadRow()
        ImportModule.LoadRecords()
        RecordLoader.LoadRecord()

        ' Kind 2 skips the export and settings read.
        If ItemsView.CurrentRow.Cells(KindColumn.Name).Value <> 2 Then
            BalanceTools.ExportRecords()
            DataHelpers.ReadSettingsRow(CInt(DataHelpers.SettingsIndex), DataHelpers.DataConnection.connectionString, 0)
        End If

        ' Runs for every kind; the earlier calls on this path pass False.
        TransferValues(True)
        MailModule.LoadSettings()
        If ItemsView.CurrentRow.Cells(KindColumn.Name).Value <> 2 Then BalanceTools.ImportRecord(DataHelpers.Accessor.connectionString, DataHelpers.DataConnection.connectionString, False)

        Try
            ' The conversion prompt appears only when the target value equals the GetString1018
            ' text. Yes sets up LoadProgress before converting, and errors here are ignored.
            If DataHelpers.TargetObject(DataHelpers.TargetKey) = StringTable.GetString1018() Then
                If MsgBox(StringTable.CachedText24379(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Dim progress As ProgressBar = LoadProgress
                    DataHelpers.InitProgress(progress)
                    ConvertRecords(progress)
                End If
            End If
        Catch ex As Exception
        End Try

        ' Reached on every path except the early returns and an exception from the steps above
        ' that sit outside a Try.
        Close()

        ' Shown after Close, so control returns to the main form once setup ends.
        My.Forms.MainForm.Show()

    End Sub
End Class
End Namespace
