Imports Localization
Imports Reports
Imports App.Forms

Namespace App
    Partial Public Class MainForm4
        Inherits Form

        Public Sub LoadDocument(Optional path As String = "")
            Dim currentCapacity As Integer
            currentCapacity = Capacity
            If path = StringTable.GetDefaultText Then
                path = AppLifecycle.Paths(7)
            End If
            Try
                Dim content As String = My.Computer.FileSystem.ReadAllText(path)
                Me.GetTextBox28.Text = Me.ExtractField(content, StringTable.GetString5775, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox36.Text = Me.ExtractField(content, StringTable.GetPropertyKey, StringTable.GetKeySeparator, StringTable.CachedText1528)

                Me.GetMaskedTextBox46.Text = Me.ExtractField(content, StringTable.GetString13452, StringTable.GetKeySeparator, StringTable.CachedText1528)
                If DateHelper.IsBlankDateValue(Me.GetMaskedTextBox46.Text) Then
                    Me.GetMaskedTextBox46.Text = Me.ExtractField(content, StringTable.GetString11629, StringTable.GetKeySeparator, StringTable.CachedText1528)
                End If
                Me.GetTextBox32.Text = Me.ExtractField(content, StringTable.GetString13293, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox30.Text = Me.ExtractField(content, StringTable.GetString857, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox34.Text = Me.ExtractField(content, StringTable.GetString13295, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox112.Text = Me.ExtractField(content, StringTable.GetCachedString2873, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox122.Text = Me.ExtractField(content, StringTable.GetString13327, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBoxField03.Text = Me.ExtractField(content, StringTable.GetString13336, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox124.Text = Me.ExtractField(content, StringTable.GetString13332, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBoxField02.Text = Me.ExtractField(content, StringTable.GetString13335, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox118.Text = Me.ExtractField(content, StringTable.GetString13334, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox116.Text = Me.ExtractField(content, StringTable.CachedString667, StringTable.GetKeySeparator, StringTable.CachedText1528)

                Me.GetTextBox114.Text = Me.ExtractField(content, StringTable.GetString13453, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBoxField54.Text = Me.ExtractField(content, StringTable.GetString13454, StringTable.GetKeySeparator, StringTable.CachedText1528)

                Me.GetLabel22.Visible = IIf(Me.ExtractField(content, StringTable.GetString13455, StringTable.GetKeySeparator, StringTable.CachedText1528) = StringTable.GetString1018, True, False)
                If Me.GetTextBox36.Text.Trim = StringTable.GetDefaultText Then
                    Try
                        Dim combined As String = StringTable.GetDefaultText
                        combined = Me.ExtractField(content, StringTable.GetString13456, StringTable.GetKeySeparator, StringTable.CachedText1528)
                        combined = combined.Trim & StringTable.GetString1155
                        combined &= Me.ExtractField(content, StringTable.GetString13457, StringTable.GetKeySeparator, StringTable.CachedText1528)
                        combined = combined.Trim & StringTable.GetString1155
                        combined &= Me.ExtractField(content, StringTable.GetString13458, StringTable.GetKeySeparator, StringTable.CachedText1528)
                        combined = combined.Trim
                        Me.GetTextBox36.Text = combined
                    Catch
                        Me.GetTextBox36.Text = Me.ExtractField(content, StringTable.GetPropertyKey, StringTable.GetKeySeparator, StringTable.CachedText1528)
                    End Try
                End If
                Me.GetComboBoxField14.Text = Me.ExtractField(content, StringTable.GetString13459, StringTable.GetKeySeparator, StringTable.CachedText1528)

                Me.GetTextBoxField19.Text = Me.ExtractField(content, StringTable.GetString13460, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBoxField18.Text = Me.ExtractField(content, StringTable.GetString13461, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBoxField15.Text = Me.ExtractField(content, StringTable.GetString13462, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBoxField17.Text = Me.ExtractField(content, StringTable.GetString13463, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBoxField16.Text = Me.ExtractField(content, StringTable.GetString13464, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetComboBoxField25.Text = Me.ExtractField(content, StringTable.GetString13465, StringTable.GetKeySeparator, StringTable.CachedText1528)

                If Me.GetTextBoxField17.Text.Trim = StringTable.GetDefaultText Then
                    Me.GetTextBoxField17.Text = Me.ExtractField(content, StringTable.GetString13466, StringTable.GetKeySeparator, StringTable.CachedText1528)
                ElseIf Me.GetTextBoxField18.Text.Trim = StringTable.GetDefaultText Then
                    Me.GetTextBoxField18.Text = Me.ExtractField(content, StringTable.GetString13466, StringTable.GetKeySeparator, StringTable.CachedText1528)
                End If

                Me.GetTextBox88.Text = Me.ExtractField(content, StringTable.GetString13467, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox92.Text = Me.ExtractField(content, StringTable.GetString13468, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox94.Text = Me.ExtractField(content, StringTable.GetString13469, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox96.Text = Me.ExtractField(content, StringTable.GetString13470, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox90.Text = Me.ExtractField(content, StringTable.GetString13471, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetMaskedTextBox98.Text = Me.ExtractField(content, StringTable.GetString13472, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox60.Text = Me.ExtractField(content, StringTable.GetString13473, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox58.Text = Me.ExtractField(content, StringTable.GetString13474, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox56.Text = Me.ExtractField(content, StringTable.GetString13475, StringTable.GetKeySeparator, StringTable.CachedText1528)
                Me.GetTextBox54.Text = Me.ExtractField(content, StringTable.GetString13476, StringTable.GetKeySeparator, StringTable.CachedText1528)

                Dim rowsText As String = StringTable.GetDefaultText
                If content.IndexOf(StringTable.GetString13477) > 0 Then
                    rowsText = content.Substring(content.IndexOf(StringTable.GetString13477) + 13)
                End If
                If Not rowsText.Trim = StringTable.GetDefaultText Then
                    FillRows(rowsText)
                End If

            Catch

            End Try
        End Sub

        Private Sub FillRows(text As String)
            Try
                Dim lines() As String = text.Split(ControlChars.Cr)
                Dim found As Boolean = False
                Me.GetDataGridViewField12.Rows.Clear()
                Dim rowIndex As Integer = 0
                For i As Integer = 0 To lines.Length - 1 Step 1
                    If Not lines(i).Trim = StringTable.GetDefaultText Then
                        Dim line As String = lines(i).Replace(StringTable.GetString13478, StringTable.CachedText1528)
                        Me.GetDataGridViewField12.Rows.Add(1)
                        Me.GetDataGridViewField12.Rows(rowIndex).Cells(StringTable.GetString5815).Value = Me.ExtractField(line, StringTable.GetString13479, StringTable.GetKeySeparator, StringTable.CachedText1528)
                        Me.GetDataGridViewField12.Rows(rowIndex).Cells(StringTable.GetString13480).Value = Me.ExtractField(line, StringTable.GetString13481, StringTable.GetKeySeparator, StringTable.CachedText1528)
                        Me.GetDataGridViewField12.Rows(rowIndex).Cells(StringTable.GetString13482).Value = Me.ExtractField(line, StringTable.GetString13483, StringTable.GetKeySeparator, StringTable.CachedText1528)
                        Me.GetDataGridViewField12.Rows(rowIndex).Cells(StringTable.GetString13484).Value = IIf(Val(Me.ExtractField(line, StringTable.GetString13485, StringTable.GetKeySeparator, StringTable.CachedText1528)) = 1, StringTable.GetString13486, StringTable.GetString13487)
                        Me.GetDataGridViewField12.Rows(rowIndex).Cells(StringTable.GetString13488).Value = Me.ExtractField(line, StringTable.GetString13489, StringTable.GetKeySeparator, StringTable.CachedText1528)
                        rowIndex += 1
                    End If
                Next
                Me.GetDataGridViewField12.Focus()
            Catch
            End Try
        End Sub

        Public Function ExtractField(source As String, key As String, Optional separator As String = "??", Optional terminator As String = vbCrLf) As String
            Dim result As String = StringTable.GetDefaultText
            Try
                If key = StringTable.GetPropertyKey Then
                    If source.IndexOf(StringTable.CachedText1528 & key & separator) = -1 Then
                        Exit Try
                    End If
                End If

                Dim start As Integer = source.IndexOf(key & separator)
                Dim finish As Integer = 0
                If Not start = -1 Then
                    start = start + key.Length + separator.Length
                    finish = source.IndexOf(terminator, start)
                    If finish = -1 Then finish = source.Length
                    result = Mid(source, start + 1, finish - start)
                End If
            Catch
            End Try
            Return result
        End Function

        Private Sub OpenProfileDetail(sender As Object, e As EventArgs)
            My.Forms.HomeForm.Visible = False
            My.Forms.ProfileForm.OpenedFromList = True
            My.Forms.ProfileForm.Show()
            Try
                My.Forms.ProfileForm.ProfileComboBox.SelectedIndex = Me.GetComboBoxField53.SelectedIndex
                My.Forms.ProfileForm.LoadSelected(sender, e)
            Catch
            End Try
        End Sub

        Private Sub OpenSecondaryDetail(sender As Object, e As EventArgs)
            Me.Visible = False
            My.Forms.DetailForm.OpenedFromList = True
            My.Forms.DetailForm.Mode = 2
            My.Forms.DetailForm.Mode = IIf(CallByName(sender, StringTable.GetPropertyKey, CallType.Get).ToString.ToUpper() = StringTable.GetString13220.ToUpper, 1, 2)
            My.Forms.DetailForm.Show()
            Try
                My.Forms.DetailForm.DetailComboBox.SelectedIndex = Me.GetComboBoxField53.SelectedIndex
                My.Forms.DetailForm.LoadSelected(sender, e)
            Catch
            End Try
            If CallByName(sender, StringTable.GetPropertyKey, CallType.Get).ToString.ToUpper() = StringTable.GetString13220.ToUpper Then
                My.Forms.DetailForm.ApplyFirstMode(sender, e)
            End If
        End Sub

        Private Sub OpenSecondaryDetailAlt(sender As Object, e As EventArgs)
            Me.Visible = False
            My.Forms.DetailForm.OpenedFromList = True
            My.Forms.DetailForm.Mode = IIf(CallByName(sender, StringTable.GetPropertyKey, CallType.Get).ToString.ToUpper() = StringTable.GetString13220.ToUpper, 1, 2)
            My.Forms.DetailForm.Show()
            Try
                My.Forms.DetailForm.DetailComboBox.SelectedIndex = Me.GetComboBoxField53.SelectedIndex
                My.Forms.DetailForm.LoadSelected(sender, e)
            Catch
            End Try
            If CallByName(sender, StringTable.GetPropertyKey, CallType.Get).ToString.ToUpper() = StringTable.GetString13220.ToUpper Then
                My.Forms.DetailForm.ApplyFirstMode(sender, e)
            End If
        End Sub

        Private Sub RouteToDetailHandler(sender As Object, e As EventArgs)
            OnDetailsClick(sender, e)
        End Sub

        Private Sub ShowGridPanel(sender As Object, e As EventArgs)
            Try
                Dim path As String = AppLifecycle.Paths(5)
                Me.LoadDelimitedGrid(path, Me.LookupGrid)
                Me.GridPanel.Visible = True
                Me.GridPanel.BringToFront()
                Me.LookupGrid.MultiSelect = False
                Me.LookupGrid.Focus()
            Catch
            End Try
        End Sub

        Private Sub ConfirmAndSaveRecord(sender As Object, e As EventArgs)
            If MsgBox(StringTable.GetString13490, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Try
                    If DataHelpers.ConnectionHolder2.connectionString.State = ConnectionState.Open Then
                        Dim kind As Integer = IIf(Me.CategoryBox.Text.Trim.ToString.ToUpper() = StringTable.GetString13172 Or Me.CategoryBox.Text.Trim.ToString.ToUpper() = StringTable.LazyString2147 Or Me.CategoryBox.Text.Trim.ToString.ToUpper() = StringTable.GetString13449 Or Me.CategoryBox.Text.Trim.ToString.ToUpper() = StringTable.CachedText1416, 0, 1)
                        Try
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13491 & DateHelper.ParseToDateString(Me.GetLabel4.Text.Trim()) & StringTable.GetString13492 & Me.GetLabel2.Text.Trim.Replace("'", "''") & StringTable.GetString13493 & IIf(Not Me.GetLabel2.Text.Trim = StringTable.GetDefaultText, 3, 4) & StringTable.GetString13494 & kind & StringTable.GetString13495 & Me.NotesBox.Text.Trim().ToUpper().Replace(StringTable.CachedText1480, StringTable.GetString1155).Trim().Replace("'", "''") & StringTable.GetCachedString9511 & DataHelpers.CurrentPeriod & StringTable.GetString13496 & Capacity, False, True, StringTable.GetDefaultText)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13497 & DateHelper.ParseToDateString(Me.GetLabel4.Text.Trim()) & StringTable.GetString13498 & Me.GetLabel2.Text.Trim.Replace("'", "''") & StringTable.GetString13499 & IIf(Not Me.GetLabel2.Text.Trim = StringTable.GetDefaultText, 3, 4) & StringTable.GetString13494 & kind & StringTable.GetString13500 & Me.NotesBox.Text.Trim().ToUpper().Replace(StringTable.CachedText1480, StringTable.GetString1155).Trim().Replace("'", "''") & StringTable.GetCachedString9511 & DataHelpers.CurrentPeriod & StringTable.GetString13496 & Capacity, False, True, StringTable.GetDefaultText)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13416 & Me.RecordIdBox.Text.Replace("'", "''") & StringTable.GetCachedString9511 & DataHelpers.CurrentPeriod & StringTable.GetString13496 & Capacity, False, True, StringTable.GetDefaultText)
                            MsgBox(StringTable.GetString13501, MsgBoxStyle.Information)
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical)
                        End Try
                    End If
                Catch
                End Try
            End If
        End Sub

        Private Sub HideOverview(sender As Object, e As EventArgs)
            Me.OverviewPanel.Visible = False
        End Sub

        Private Sub HideGridPanel(sender As Object, e As EventArgs)
            Me.GridPanel.Visible = False
        End Sub

        Private Sub HideSummary(sender As Object, e As EventArgs)
            Me.GetPanel16.Visible = False
        End Sub

        Private Sub OpenFirstDocument(sender As Object, e As EventArgs)
            If My.Computer.FileSystem.FileExists(AppLifecycle.Paths(0)) Then
                If My.Computer.FileSystem.FileExists(DataHelpers.ToolPath) Then
                    Shell(DataHelpers.ToolPath & StringTable.GetCommandSeparator & AppLifecycle.Paths(0) & StringTable.LazyString1976, AppWinStyle.MaximizedFocus)
                End If
            End If
        End Sub

        Private Sub OpenSecondDocument(sender As Object, e As EventArgs)
            If My.Computer.FileSystem.FileExists(AppLifecycle.Paths(1)) Then
                If My.Computer.FileSystem.FileExists(DataHelpers.ToolPath) Then
                    Shell(DataHelpers.ToolPath & StringTable.GetCommandSeparator & AppLifecycle.Paths(1) & StringTable.LazyString1976, AppWinStyle.MaximizedFocus)
                End If
            End If
        End Sub

        Private Sub OpenFolder(sender As Object, e As EventArgs)
            If My.Computer.FileSystem.DirectoryExists(Me.OutputFolder) Then
                Try
                    Shell(StringTable.GetString10332 & Me.OutputFolder, AppWinStyle.NormalFocus)
                Catch
                End Try
            End If
        End Sub

        Private Sub CopyToClipboard(sender As Object, e As EventArgs)
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(Me.GetTextBoxField57.Text)
        End Sub

        Private Sub HandleNoOp(sender As Object, e As EventArgs)

        End Sub

        Private Sub RestartApp(sender As Object, e As EventArgs)
            AppLifecycle.Restart()
        End Sub

    End Class
End Namespace
