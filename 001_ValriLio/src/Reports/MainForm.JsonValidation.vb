Imports System.Text
Imports System.IO
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json.Schema
Imports Newtonsoft.Json
Imports Localization
Imports App
Imports App.Forms

Namespace Reports
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private _errorRowFont As Font

    Public Sub AddErrorRow(ByRef rowIndex As Integer, ByRef errorItem As ValidationError)
        Try
            Try
                Grid01.Rows.Add()
                Dim lineNo As Integer = CInt(Val(errorItem.LineNumber))
                If lineNo > 0 Then
                    Grid01.Rows(rowIndex).Cells(StringTable.LookupString16761()).Value = Val(errorItem.LineNumber)
                    Try
                        ResultsGrid(0, lineNo - 1).Style.BackColor = Color.Red
                        ResultsGrid(0, lineNo - 1).Style.ForeColor = Color.White
                        If _errorRowFont Is Nothing Then _errorRowFont = New Font(StringTable.LookupString16869(), 12.0F, FontStyle.Bold)
                        ResultsGrid(0, lineNo - 1).Style.Font = _errorRowFont
                    Catch ex As Exception
                    End Try
                End If
                Grid01.Rows(rowIndex).Cells(StringTable.LookupString16763()).Value = errorItem.LinePosition
                Grid01.Rows(rowIndex).Cells(StringTable.LookupString16765()).Value = errorItem.Message
                Grid01.Rows(rowIndex).Cells(StringTable.LookupString16764()).Value = errorItem.Value
            Catch ex As Exception
            End Try
            rowIndex += 1
        Catch ex As Exception
        End Try
    End Sub

    Public Function AppendUniqueToken(ByRef tokenList As String, token As String) As Boolean
        Dim isDuplicate As Boolean = False
        Try
            token = token.ToUpper().Trim()
            If token <> StringTable.Blank() Then
                If tokenList.Trim() = StringTable.Blank() Then
                    tokenList = token
                ElseIf (StringTable.GetString1076() & tokenList & StringTable.GetString1076()).IndexOf(StringTable.GetString1076() & token & StringTable.GetString1076()) < 0 Then
                    tokenList = tokenList & StringTable.GetString1076() & token
                Else
                    isDuplicate = True
                End If
            End If
        Catch ex As Exception
        End Try
        Return isDuplicate
    End Function

    Private Sub SelectCurrentRow(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If Grid01.Rows.Count > 0 Then
                ResultsGrid.ClearSelection()
                Dim rowNo As Integer = CInt(Val(Grid01.CurrentRow.Cells(StringTable.LookupString16761()).Value) - 1)
                If Not rowNo < 0 Then
                    ResultsGrid(0, rowNo).Selected = True
                    ResultsGrid.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnNavigationKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            Textbox01.Text = StringTable.Blank()
        End If
    End Sub

    Private Sub OnSearchKeyPress(sender As Object, e As KeyPressEventArgs)
        DataHelpers.FilterSearchKey(e.KeyChar, Textbox01)
    End Sub

    Private Sub OnCellSearchRequested(sender As Object, e As DataGridViewCellEventArgs)
        DataHelpers.SearchFromCell(e, Textbox01, Nothing)
    End Sub

    Private Sub OnColumnFilterChanged(sender As Object, e As EventArgs)
        DataHelpers.PrepareColumnSearch(ResultsGrid, ResultsGrid.CurrentCell.ColumnIndex, Textbox01)
    End Sub

    Public Sub FindAndSelectRow(ByRef grid As DataGridView, searchText As String)
        Try
            If grid.RowCount > 0 Then
                grid.ClearSelection()
                Try
                    For i As Integer = 0 To grid.RowCount - 1
                        If Not Convert.ToString(grid.Rows(i).Cells(grid.CurrentCell.ColumnIndex).Value).ToUpper().IndexOf(searchText.ToUpper()) < 0 Then
                            _pageNumber = i
                            grid(0, _pageNumber).Selected = True
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnSearchTextChanged(sender As Object, e As EventArgs)
        FindAndSelectRow(ResultsGrid, Textbox01.Text)
    End Sub

    Private Sub OnSearchKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Return Then
        End If
    End Sub

    Private Sub OnBackToMenuClick(sender As Object, e As EventArgs)
        ToolbarPanel.SendToBack()
        ToolbarPanel.Visible = False
        FooterPanel.Visible = True
        FooterPanel.BringToFront()
        OpenItemWithLevel(sender, e)
    End Sub

    Private Sub OnOpenPanelClick(sender As Object, e As EventArgs)
        ToolbarPanel.SendToBack()
        ToolbarPanel.Visible = False
        FooterPanel.Visible = True
        FooterPanel.BringToFront()
        OnExportClick(sender, e)
    End Sub

    Private Sub OnOpenHelpClick(sender As Object, e As EventArgs)
        If ExportMode = 54 Then
            DataHelpers.LaunchFile(StringTable.GetCachedString2948(), DataHelpers.ViewerPath, AppWinStyle.NormalNoFocus)
        ElseIf ExportMode = 0 Then
            DataHelpers.LaunchFile(StringTable.LookupString16632(), DataHelpers.ViewerPath, AppWinStyle.NormalNoFocus)
        Else
            DataHelpers.LaunchFile(StringTable.Text16158(), DataHelpers.ViewerPath, AppWinStyle.NormalNoFocus)
        End If
    End Sub

    Private Sub OnOpenEditorClick(sender As Object, e As EventArgs)
        If IsBusy Then
            If DataHelpers.LoginUser.Trim() = StringTable.Blank() Then
                MsgBox(StringTable.GetCachedString2928(), MsgBoxStyle.Information)
            ElseIf DataHelpers.LoginPassword.Trim() = StringTable.Blank() Then
                MsgBox(StringTable.GetCachedString2929(), MsgBoxStyle.Information)
            Else
                My.Forms.PortalLoginForm.ActionMode = 1
                My.Forms.PortalLoginForm.AutoSubmit = True
                My.Forms.PortalLoginForm.LoginArgs.Add(DataHelpers.LoginUser)
                My.Forms.PortalLoginForm.LoginArgs.Add(DataHelpers.LoginPassword)
                My.Forms.PortalLoginForm.LoginArgs.Add(DataHelpers.SettingsStore(DataHelpers.SettingsIndex))
                My.Forms.PortalLoginForm.Show()
                My.Forms.PortalLoginForm.BringToFront()
            End If
        Else
            If DataHelpers.LoginUser.Trim() = StringTable.Blank() Then
                MsgBox(StringTable.GetCachedString2928(), MsgBoxStyle.Information)
            ElseIf DataHelpers.LoginPassword.Trim() = StringTable.Blank() Then
                MsgBox(StringTable.GetCachedString2929(), MsgBoxStyle.Information)
            Else
                My.Forms.PortalSessionForm.ActionMode = 1
                My.Forms.PortalSessionForm.AutoSubmit = False
                My.Forms.PortalSessionForm.LoginArgs.Add(DataHelpers.LoginUserAlt)
                My.Forms.PortalSessionForm.LoginArgs.Add(DataHelpers.LoginPasswordAlt)
                My.Forms.PortalSessionForm.LoginArgs.Add(DataHelpers.SettingsStore(DataHelpers.SettingsIndex))
                My.Forms.PortalSessionForm.Show()
                My.Forms.PortalSessionForm.BringToFront()
            End If
        End If
    End Sub

    Private Sub OnRunValidationClick(sender As Object, e As EventArgs)
        Dim schemaPath As String = StringTable.Blank()
        Dim schemaText As String = StringTable.Blank()
        FileContent = File.ReadAllText(FirstName)
        If ExportMode = 62 Then
            schemaPath = DataHelpers.DataFolder & StringTable.LookupString16876()
            If My.Computer.FileSystem.FileExists(schemaPath) Then
                schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
            Else
                MsgBox(StringTable.LookupString16877(), MsgBoxStyle.OkOnly)
                Return
            End If
        ElseIf ExportMode = 61 Then
            schemaPath = DataHelpers.DataFolder & StringTable.LookupString16878()
            If My.Computer.FileSystem.FileExists(schemaPath) Then
                schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
            Else
                MsgBox(StringTable.LookupString16877(), MsgBoxStyle.OkOnly)
                Return
            End If
        ElseIf ExportMode = 54 Then
            schemaPath = DataHelpers.DataFolder & StringTable.LookupString16879()
            If My.Computer.FileSystem.FileExists(schemaPath) Then
                schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
            Else
                MsgBox(StringTable.LookupString16880(), MsgBoxStyle.OkOnly)
                Return
            End If
            FileContent = StringTable.LookupString16881() & FileContent & StringTable.GetStringSlot2483()
        ElseIf ExportMode = 55 Then
            schemaPath = DataHelpers.DataFolder & StringTable.LookupString16882()
            If My.Computer.FileSystem.FileExists(schemaPath) Then
                schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
            Else
                MsgBox(StringTable.LookupString16883(), MsgBoxStyle.OkOnly)
                Return
            End If
        ElseIf ExportMode = 0 Then
            schemaPath = DataHelpers.DataFolder & StringTable.LookupString16884()
            If Not FileContent.IndexOf(StringTable.LookupString16885()) < 0 Then
                If My.Computer.FileSystem.FileExists(schemaPath) Then
                    schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
                Else
                    MsgBox(StringTable.LookupString16877(), MsgBoxStyle.OkOnly)
                    Return
                End If
            Else
                If DataHelpers.RunCounter < 2025 Then
                    schemaPath = DataHelpers.DataFolder & StringTable.LookupString16886()
                Else
                    schemaPath = DataHelpers.DataFolder & StringTable.LookupString16887()
                End If
                If My.Computer.FileSystem.FileExists(schemaPath) Then
                    schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
                Else
                    MsgBox(StringTable.LookupString16888(), MsgBoxStyle.OkOnly)
                    Return
                End If
            End If
        ElseIf ExportMode = 1 Then
            schemaPath = DataHelpers.DataFolder & StringTable.LookupString16889()
            If My.Computer.FileSystem.FileExists(schemaPath) Then
                schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
            Else
                MsgBox(StringTable.LookupString16890(), MsgBoxStyle.OkOnly)
                Return
            End If
        ElseIf ExportMode = 2 Then
            schemaPath = DataHelpers.DataFolder & StringTable.LookupString16891()
            If My.Computer.FileSystem.FileExists(schemaPath) Then
                schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
            Else
                MsgBox(StringTable.LookupString16892(), MsgBoxStyle.OkOnly)
                Return
            End If
        ElseIf ExportMode = 6 Then
            schemaPath = DataHelpers.DataFolder & StringTable.LookupString16893()
            If My.Computer.FileSystem.FileExists(schemaPath) Then
                schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
            Else
                MsgBox(StringTable.LookupString16877(), MsgBoxStyle.OkOnly)
                Return
            End If
        ElseIf ExportMode = 8 Then
            schemaPath = DataHelpers.DataFolder & StringTable.LookupString16894()
            If My.Computer.FileSystem.FileExists(schemaPath) Then
                schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
            Else
                MsgBox(StringTable.LookupString16877(), MsgBoxStyle.OkOnly)
                Return
            End If
        ElseIf ExportMode = 51 Then
            schemaPath = DataHelpers.DataFolder & StringTable.LookupString16895()
            If My.Computer.FileSystem.FileExists(schemaPath) Then
                schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
            Else
                MsgBox(StringTable.LookupString16877(), MsgBoxStyle.OkOnly)
                Return
            End If
        ElseIf ExportMode = 52 Then
            schemaPath = DataHelpers.DataFolder & StringTable.LookupString16896()
            If My.Computer.FileSystem.FileExists(schemaPath) Then
                schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
            Else
                MsgBox(StringTable.LookupString16877(), MsgBoxStyle.OkOnly)
                Return
            End If
        ElseIf ExportMode = 53 Then
            schemaPath = DataHelpers.DataFolder & StringTable.LookupString16897()
            If My.Computer.FileSystem.FileExists(schemaPath) Then
                schemaText = My.Computer.FileSystem.ReadAllText(schemaPath)
            Else
                MsgBox(StringTable.LookupString16877(), MsgBoxStyle.OkOnly)
                Return
            End If
        End If
        Dim errors As IList(Of ValidationError) = Nothing
        Dim json As JObject
        Try
            json = JObject.Parse(FileContent)
        Catch ex As Exception
            Label05.Text = StringTable.LookupString16898()
            Label05.BackColor = Color.OrangeRed
            Grid01.Rows.Clear()
            Grid01.Rows.Add()
            Grid01.Rows(0).Cells(StringTable.LookupString16761()).Value = StringTable.Blank()
            Grid01.Rows(0).Cells(StringTable.LookupString16763()).Value = StringTable.Blank()
            Grid01.Rows(0).Cells(StringTable.LookupString16765()).Value = Err.Description
            Grid01.Rows(0).Cells(StringTable.LookupString16764()).Value = StringTable.Blank()
            Return
        End Try
        Dim schema As JSchema = JSchema.Parse(schemaText)
        If json.IsValid(schema, errors) Then
            Label05.Text = StringTable.LookupString16899()
            Label05.BackColor = Color.LightGreen
        Else
            Label05.Text = StringTable.LookupString16900()
            Label05.BackColor = Color.OrangeRed
        End If
        Grid01.Rows.Clear()
        Dim rowIndex As Integer = 0
        Dim childErrors As IList(Of ValidationError) = Nothing
        Dim seenTypes As String = StringTable.Blank()
        For i As Integer = 0 To errors.Count - 1
            If Not AppendUniqueToken(seenTypes, CStr(errors(i).ErrorType)) Then
                AddErrorRow(rowIndex, errors(i))
            End If
            childErrors = errors(i).ChildErrors
            If childErrors.Count > 0 Then
                For j As Integer = 0 To childErrors.Count - 1
                    If Not AppendUniqueToken(seenTypes, CStr(childErrors(j).ErrorType)) Then
                        AddErrorRow(rowIndex, childErrors(j))
                    End If
                Next
            End If
            seenTypes = StringTable.Blank()
        Next
    End Sub

    Private Sub OnExportClick(sender As Object, e As EventArgs)
        Dim result As Object = RunExternalValidation(FirstName, StringTable.LookupString16901())
    End Sub

    Public Function RunExternalValidation(filePath As String, Optional label As String = "") As String()
        Dim result(10) As String
        result(0) = StringTable.InitialStatus()
        If Not My.Computer.FileSystem.FileExists(filePath) Then
            MsgBox(StringTable.LookupString16902() & filePath, MsgBoxStyle.Information)
            Return result
        Else
            AppConfig.IsLicensed = False
            If AppConfig.TryLoadLicense() Then AppConfig.IsLicensed = True
            If Not IsNothing(AppConfig.SessionKey) Then
                If ExportMode = 55 Then
                    result = AppConfig.UploadDocument(filePath, FourthLabel, False)
                    If CDbl(result(0)) = 1 Then
                        If ActionCount > 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & DocumentName & StringTable.LookupString16903() & Replace(result(10), "'", "''") & StringTable.GetString1135() & CStr(ActionCount), False, True, StringTable.Blank())
                        End If
                    End If
                ElseIf ExportMode = 54 Then
                    If CloseOnFinish Then
                        result = AppConfig.UploadPending(FourthLabel, False)
                    Else
                        result = AppConfig.UploadReturn(filePath, FourthLabel, False)
                    End If
                    AppConfig.SaveUploadResult(result, DocumentName, ActionCount)
                End If
            Else
                MsgBox(StringTable.GetString9158(), MsgBoxStyle.Information)
                Return result
            End If
            Return result
        End If
    End Function

    Public Function ValidateRemoteFile(filePath As String) As ArrayList
        Dim response As String = StringTable.Blank()
        Dim prefix As String = StringTable.Blank()
        Dim result As New ArrayList()
        Dim reference As String = StringTable.Blank()
        If Not My.Computer.FileSystem.FileExists(filePath) Then
            MsgBox(StringTable.GetString10333(), MsgBoxStyle.Information)
            Return result
        Else
            If IsNothing(AppConfig.SessionKey) Then
                AppConfig.IsLicensed = False
                If LicenseModule.CheckActivationState() = -1 Then AppConfig.IsLicensed = True
            End If
            If Not IsNothing(AppConfig.SessionKey) Then
                Dim fileText As String = My.Computer.FileSystem.ReadAllText(FirstName)
                Dim encrypted As String = LicenseModule.EncryptPayload(fileText, AppConfig.SessionKey)
                Dim body As String = StringTable.GetString9100() & encrypted & StringTable.GetString9101()
                Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
                AppConfig.ApiPath = StringTable.GetString9141()
                response = LicenseModule.SendRequest(9001, AppConfig.ApiBaseUrl & AppConfig.ApiPath, StringTable.GetString9102(), bytes, 1)
                Try
                    If response.IndexOf(StringTable.GetStringSlot2379()) < 0 Then
                        MsgBox(response, MsgBoxStyle.OkOnly)
                        Exit Try
                    End If
                    Dim parsed As Object = LicenseModule.ParseResponse(response, Nothing)
                    If parsed(0) <> StringTable.Blank() Then
                        MsgBox(StringTable.GetStringSlot2350() & parsed(0) & StringTable.GetString9103() & parsed(1), MsgBoxStyle.Information)
                        Return result
                    End If
                    Dim errorList As String() = LicenseModule.ParseResponse(response, Nothing)
                    Dim table As Hashtable
                    If Not IsNothing(errorList) Then
                        If errorList.Length > 0 Then
                            Dim messages As String = StringTable.Blank()
                            For i As Integer = 0 To errorList.Length - 1
                                Try
                                    If CStr(errorList(i)(0)) <> StringTable.Blank() Then messages = messages & StringTable.GetStringSlot2350() & CStr(errorList(i)(0)) & StringTable.GetString9103() & CStr(errorList(i)(1)) & StringTable.CachedText1528()
                                Catch ex As Exception
                                End Try
                            Next
                            If messages <> StringTable.Blank() Then
                                MsgBox(messages, MsgBoxStyle.OkOnly)
                                Return result
                            End If
                        End If
                    End If
                    table = AppConfig.JsonReader.ToHashtable(response)
                    If table(StringTable.GetCachedString2873()).ToString() = StringTable.StatusOk() Then
                        If Not IsNothing(table(StringTable.GetString9104())) Then
                            If table(StringTable.GetString9104()).ToString() <> StringTable.Blank() Then
                                Dim decrypted As Byte() = LicenseModule.DecryptPayload(table(StringTable.GetString9104()), AppConfig.SessionKey)
                                Dim plainText As String = Encoding.UTF8.GetString(decrypted)
                                Dim data As Hashtable = AppConfig.JsonReader.ToHashtable(plainText)
                                Try
                                    reference = data(StringTable.GetCachedString2875()).ToString().Trim()
                                Catch ex As Exception
                                End Try
                                result.Add(reference)
                                result.Add(plainText)
                                MsgBox(prefix & StringTable.LookupString16904() & reference.ToString().Trim(), MsgBoxStyle.Information)
                            End If
                        End If
                    End If
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.OkOnly)
                End Try
            End If
            Return result
        End If
    End Function

    Private Sub OnClearCacheClick(sender As Object, e As EventArgs)
        Dim cacheFile As String = CStr(StringTable.CachedText1436() & TextFormatter.PadText(CStr(DataHelpers.CompanyId), 4, "0"c) & StringTable.CachedText1435() & DataHelpers.PeriodCode & IIf(AppConfig.IsSandbox, StringTable.GetString9147(), StringTable.Blank()) & StringTable.GetString9087())
        If AppConfig.CacheFolder.ToString().Trim() = StringTable.Blank() Then AppConfig.CacheFolder = DataHelpers.ArchiveRoot & StringTable.GetString9088()
        If My.Computer.FileSystem.FileExists(AppConfig.CacheFolder & StringTable.GetString1043() & cacheFile) Then
            Try
                My.Computer.FileSystem.DeleteFile(AppConfig.CacheFolder & StringTable.GetString1043() & cacheFile)
            Catch ex As Exception
            End Try
        End If
        AppConfig.AuthToken = StringTable.Blank()
        AppConfig.TokenExpiry = StringTable.Blank()
        AppConfig.SessionKey = Nothing
        AppConfig.SessionId = StringTable.Blank()
        AppConfig.SessionSecret = StringTable.Blank()
        AppConfig.IsLicensed = False
    End Sub

    Public Sub OnContinueClick(sender As Object, e As EventArgs)
        If DataHelpers.ApiUser.Trim() = StringTable.Blank() Then
            MsgBox(StringTable.LookupString16905(), MsgBoxStyle.Information)
        ElseIf DataHelpers.ApiPassword.Trim() = StringTable.Blank() Then
            MsgBox(StringTable.LookupString16906(), MsgBoxStyle.Information)
        Else
            Dim result As Object = RunExternalValidation(FirstName, FourthLabel)
            If CloseOnFinish Then Close()
        End If
    End Sub

    Private Sub OnConfirmSelectionClick(sender As Object, e As EventArgs)
        ReportHelpers.FillArrayRange(ReportWriter.SectionEnabled, False, 0)
        If ImsB2bCheck.Checked Or ImsAllCheck.Checked Then ReportWriter.SectionEnabled(0) = True
        If ImsDnCheck.Checked Or ImsAllCheck.Checked Then ReportWriter.SectionEnabled(1) = True
        If ImsCnCheck.Checked Or ImsAllCheck.Checked Then ReportWriter.SectionEnabled(2) = True
        If ImsEcomCheck.Checked Or ImsAllCheck.Checked Then ReportWriter.SectionEnabled(3) = True
        If ImsB2baCheck.Checked Or ImsAllCheck.Checked Then ReportWriter.SectionEnabled(4) = True
        If ImsDnaCheck.Checked Or ImsAllCheck.Checked Then ReportWriter.SectionEnabled(5) = True
        If ImsCnaCheck.Checked Or ImsAllCheck.Checked Then ReportWriter.SectionEnabled(6) = True
        If ImsEcomACheck.Checked Or ImsAllCheck.Checked Then ReportWriter.SectionEnabled(7) = True
        FirstName = ReportWriter.WriteReport()
        If My.Computer.FileSystem.FileExists(FirstName) Then
            UnitLabel.Text = StringTable.GetText16603() & FirstName
            ContentPanel.Visible = False
            FooterPanel.Visible = True
            FooterPanel.BringToFront()
            ResetButton.Focus()
        Else
            MsgBox(StringTable.LookupString16907(), MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub OnToggleAllClick(sender As Object, e As EventArgs)
        Dim isEnabled As Boolean = True
        If ImsAllCheck.Checked Then isEnabled = False
        If ImsB2bCheck.Checked Then ImsB2bCheck.Checked = isEnabled
        If ImsDnCheck.Checked Then ImsDnCheck.Checked = isEnabled
        If ImsCnCheck.Checked Then ImsCnCheck.Checked = isEnabled
        If ImsEcomCheck.Checked Then ImsEcomCheck.Checked = isEnabled
        ImsB2bCheck.Enabled = isEnabled
        ImsDnCheck.Enabled = isEnabled
        ImsCnCheck.Enabled = isEnabled
        ImsEcomCheck.Enabled = isEnabled
        If ImsB2baCheck.Checked Then ImsB2baCheck.Checked = isEnabled
        If ImsDnaCheck.Checked Then ImsDnaCheck.Checked = isEnabled
        If ImsCnaCheck.Checked Then ImsCnaCheck.Checked = isEnabled
        If ImsEcomACheck.Checked Then ImsEcomACheck.Checked = isEnabled
        ImsB2baCheck.Enabled = isEnabled
        ImsDnaCheck.Enabled = isEnabled
        ImsCnaCheck.Enabled = isEnabled
        ImsEcomACheck.Enabled = isEnabled
    End Sub

    Private Sub OnCheckedChanged(sender As Object, e As EventArgs)
        If CBool(CallByName(sender, StringTable.GetText16396(), CallType.Get)) Then
            If ImsAllCheck.Checked Then ImsAllCheck.Checked = False
        End If
    End Sub
End Class
End Namespace
