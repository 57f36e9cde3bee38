Imports System.Data.OleDb
Imports mySWTOOL
Imports Localization
Imports DataEntry

Namespace App.Forms
Partial Public Class MainForm2
    Inherits Form

    Private primaryDb As DataHelpers.DataAccessor



    Private siteDb As DataHelpers.DataAccessor

    Private Sub ToggleMainPanel(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.GetPanel3.Visible Then
            Me.GetPanel3.Visible = False
            Me.GetPanel2.Enabled = True
        Else
            Me.ShowMainPanel(sender, e)
        End If

    End Sub

    Private Sub ApplyFilterToggle(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.GetRadioButton2.Checked Then
            Me.GetComboBox2.Enabled = False
            Me.GetNoteHelpBox.Visible = True
        Else
            Me.GetNoteHelpBox.Visible = False
            Me.GetComboBox2.Enabled = True

            If Me.GetComboBox2.Items.Count > 0 Then Me.GetComboBox2.SelectedIndex = 0
        End If
    End Sub


    Private Sub SetAllRowsChecked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Integer
        For i = 0 To Me.GetDataGridView1.RowCount - 1
            Me.GetDataGridView1(StringTable.LookupString28479(), i).Value = Me.GetCheckBox1.Checked
        Next
    End Sub

    Private Sub LoadRecordsToGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetPanel2.Enabled = False
        Me.GetPanel3.Visible = True
        Dim kode As Integer
        Dim pathXls As String

        If Me.GetRadioButton1.Checked Then

            kode = Val(Mid(Me.GetComboBox2.Text, 104))
            pathXls = DataHelpers.ArchiveRoot & StringTable.GetString1043() & CStr(kode)

            If DataHelpers.QueryScalar(DataHelpers.Accessor.Connection, StringTable.GetStringSlot2321() & CStr(kode), False) = 1 Then pathXls = DataHelpers.ArchiveRoot & StringTable.GetAltPathString() & CStr(kode)
            If My.Computer.FileSystem.FileExists(pathXls & StringTable.GetStringSlot2319()) Then
                Me.siteDb.Connect(StringTable.GetString1037() & pathXls & StringTable.GetStringSlot2320() & StatusFiles.TitleText)
                DataHelpers.FillGrid(Me.siteDb.Connection, StringTable.StringAt12309() & imsTools.ToolModule.SetQryFld4Grid(Me.GetMainGrid) & StringTable.LookupString28480() & DataHelpers.RunCounter & StringTable.LookupString28481(), Me.GetDataGridView1)
            Else
                MsgBox(StringTable.GetStringSlot2323(), MsgBoxStyle.Information)
            End If

        Else

            Me.siteDb = DataHelpers.Accessor
            DataHelpers.FillGrid(Me.siteDb.Connection, StringTable.StringAt12309() & imsTools.ToolModule.SetQryFld4Grid(Me.GetMainGrid) & StringTable.LookupString28482() & Me.GetNoteHelpBox.HelpValues(Me.GetNoteHelpBox.HelpValues.Length - 1) & StringTable.StringAt12368(), Me.GetDataGridView1)
        End If

    End Sub

    Private Sub ToggleComboPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.GetPanel4.Visible Then
            Me.GetPanel4.Visible = False
            If Me.GetComboBox3.SelectedIndex > -1 Then Me.LoadRecord(Me.siteDb.Connection)
        Else
            Me.GetComboBox3.SelectedIndex = -1
            Me.GetPanel4.Visible = True
        End If

    End Sub

    Private Sub LoadComboItems(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim kode As Integer
        kode = Val(Mid(Me.GetComboBox4.Text, 104))

        If My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.GetString1043() & CStr(kode) & StringTable.GetStringSlot2319()) Then

            Me.siteDb.Connect(StringTable.GetString1037() & DataHelpers.ArchiveRoot & StringTable.GetString1043() & CStr(kode) & StringTable.GetStringSlot2320() & StatusFiles.TitleText)

            Call DataHelpers.FillComboBox(Me.siteDb.Connection, StringTable.LookupString28483() & DataHelpers.RunCounter & StringTable.LookupString28484(), Me.GetComboBox3, New Integer() {100, 10}, False)
        Else
            Me.GetComboBox3.Items.Clear()
        End If

    End Sub

    Private Sub ShowMainPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetPanel1.Visible = False
        Me.GetContentPanel.Visible = True
        If Me.OwnerKey <> Me.DefaultOwnerKey Then Me.GetNextPanel.Visible = True
        Me.GetMainGrid.Focus()

    End Sub

    Private Sub UpdateOptionEnabled(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetPanel5.Enabled = Me.GetCheckBox2.Checked

    End Sub

    Private Sub OnFieldKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        DataHelpers.HandleEnterKey(sender, e.KeyCode)
    End Sub

    Private Sub UpdateTextBoxesEnabled(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetHelpBox2.Enabled = Me.GetCheckBox4.Checked
        Me.GetTextBox4.Enabled = Me.GetCheckBox4.Checked

    End Sub

    Private Sub UpdateControlsEnabled(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetHelpBox1.Enabled = Me.GetCheckBox3.Checked
        Me.GetTextBox5.Enabled = Me.GetCheckBox3.Checked

        Me.GetHelpBox12.Enabled = Me.GetCheckBox3.Checked

    End Sub

    Private Sub ResolveLookupText(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Me.GetHelpBox1.Text.Trim <> StringTable.EmptyText() Then
                Dim s As String = DataHelpers.QueryScalar(DataHelpers.Accessor.Connection, StringTable.LookupString28485() & DataHelpers.CurrentStaffId, True)

                If s <> StringTable.StringAt23967() Then
                    If s = StringTable.StringAt23968() Then
                        Me.GetTextBox5.Text = Me.GetHelpBox1.HelpValues(5)
                    ElseIf s = StringTable.GetCachedText12696() Then
                        Dim s2 As String = DataHelpers.QueryScalar(DataHelpers.Accessor.Connection, StringTable.LookupString28486() & DataHelpers.CurrentStaffId, True)

                        Me.GetTextBox5.Text = Me.GetHelpBox1.HelpValues(IIf(s2 = StringTable.GetString1018(), 3, 2))
                    Else
                        Me.GetTextBox5.Text = Me.GetHelpBox1.HelpValues(2)
                    End If
                Else
                    Me.GetTextBox5.Text = Me.GetHelpBox1.HelpValues(4)
                End If

            End If
        Catch
        End Try
    End Sub

    Private Sub ConfirmAndProcessRecords(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If MsgBox(StringTable.LookupString28487(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                primaryDb.Command = New OleDbCommand(StringTable.LookupString28488(), primaryDb.Connection)
                primaryDb.Reader = primaryDb.Command.ExecuteReader

                Do While primaryDb.Reader.Read
                    Dim ipStaf As String = DataHelpers.QueryScalar(primaryDb.Connection, StringTable.ResourceString14174() & primaryDb.Reader(StringTable.LazyString2225()), True)
                    Dim namaStaf As String = DataHelpers.QueryScalar(primaryDb.Connection, StringTable.ResourceString14174() & primaryDb.Reader(StringTable.LazyString2226()), True)
                    Dim ipPS As String = DataHelpers.CapitalizeFirst(primaryDb.Reader(StringTable.GetKeyColumn()).ToString)

                    DataHelpers.ExecuteQuery(primaryDb.Connection, StringTable.LookupString28388() & ipPS & StringTable.LookupString28489() & ipStaf & StringTable.ResourceString14115() & namaStaf & StringTable.CachedText1460() & primaryDb.Reader(StringTable.GetIdColumn()), True, True, StringTable.EmptyText())

                    If OwnerKey <> DefaultOwnerKey Then DataHelpers.ExecuteQuery(DataHelpers.Db.Connection, StringTable.CachedString28045() & ipPS & StringTable.StringEntry10759() & ipStaf & StringTable.StringEntry10760() & namaStaf & StringTable.CachedText1460() & primaryDb.Reader(StringTable.GetIdColumn()), True, True, StringTable.EmptyText())
                Loop
                DataHelpers.CloseReader(primaryDb.Command, primaryDb.Reader, Nothing)
                Me.Reload()
            End If
        Catch
            MsgBox(Err.Description)
            DataHelpers.CloseReader(primaryDb.Command, primaryDb.Reader, Nothing)
        End Try

    End Sub

    Private Sub PopulateOptionItems(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetStatusComboBox.Items.Clear()

        If Me.GetStatusSelector.SelectedIndex = 0 Then
            Me.GetStatusComboBox.Items.Add(StringTable.GetString4044())
            Me.GetStatusComboBox.Items.Add(StringTable.GetStatusText1())
            Me.GetStatusComboBox.Items.Add(StringTable.GetString13976())
        ElseIf Me.GetStatusSelector.SelectedIndex = 1 Then
            Me.GetStatusComboBox.Items.Add(StringTable.GetStatusText1())
        ElseIf Me.GetStatusSelector.SelectedIndex = 2 Then
            Me.GetStatusComboBox.Items.Add(StringTable.GetStatusText2())
            Me.GetStatusComboBox.Items.Add(StringTable.StringAt6565())
            Me.GetStatusComboBox.Items.Add(StringTable.CachedString18103())
            Me.GetStatusComboBox.Items.Add(StringTable.LookupString28490())
            Me.GetStatusComboBox.Items.Add(StringTable.LookupString28491())
            Me.GetStatusComboBox.Items.Add(StringTable.LookupString28492())
            Me.GetStatusComboBox.Items.Add(StringTable.GetString13976())
        ElseIf Me.GetStatusSelector.SelectedIndex = 3 Then
            Me.GetStatusComboBox.Items.Add(StringTable.LookupString28493())
        ElseIf Me.GetStatusSelector.SelectedIndex = 4 Then
            Me.GetStatusComboBox.Items.Add(StringTable.GetString4795())
        End If

        Me.GetStatusComboBox.SelectedIndex = 0

    End Sub

    Private Sub OnFieldKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.HandleEnterKey(sender, e.KeyCode)
    End Sub

    Private Sub ShowEditPanel2(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetDetailPanel.Visible = True
        Me.GetHeaderPanel.Visible = False
        Me.GetDetailPanel.BringToFront()
        Me.GetDetailButton.Focus()

    End Sub


    Private Sub ShowListPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetDetailPanel.Visible = False
        Me.GetHeaderPanel.Visible = True
        Me.GetHeaderPanel.BringToFront()
        Me.GetSaveButton.Focus()
    End Sub

    Private Sub OnInputTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.GetMaskedSearchBox.Text.Length < 2 Then
        Else
            Me.GetPrefixComboBox.Text = ImportModule.LookupValue(Mid(Me.GetMaskedSearchBox.Text, 1, 2))
        End If

        If Me.GetMaskedSearchBox.Text.Trim <> StringTable.EmptyText() And Me.GetMaskedSearchBox.Text.Trim.Length = 15 Then
            If Me.GetClassComboBox.SelectedIndex = 0 Then Me.GetClassComboBox.SelectedIndex = 1
        End If

        Try
            If Me.GetMaskedSearchBox.Text.Length < 12 Then
            Else
                If Me.GetIdTextBox.Text.Trim = StringTable.EmptyText() Then Me.GetIdTextBox.Text = Mid(Me.GetMaskedSearchBox.Text, 3, 10)
            End If
        Catch
        End Try

    End Sub

    Private Sub UpdateDropDownStyle(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.GetCategoryInput.Text.Trim = StringTable.EmptyText() Or Me.GetCategoryInput.Text.Trim.ToUpper = StringTable.CachedString28296() Then
            Me.GetPrefixComboBox.DropDownStyle = ComboBoxStyle.DropDownList
        Else
            Me.GetPrefixComboBox.DropDownStyle = ComboBoxStyle.Simple
        End If

    End Sub

    Private Sub ExportSelectedRows(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.ReportAccount.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.GetString8938(), MsgBoxStyle.Information)
        ElseIf DataHelpers.ReportToken.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.GetString8939(), MsgBoxStyle.Information)
        Else
            ActivityLog.PendingItems = StringTable.EmptyText()

            Me.GetSendingLabel.Visible = True
            Me.GetSendingLabel.BringToFront()
            Try
                Dim i As Integer
                For i = 0 To Me.GetMainGrid.RowCount - 1

                    If Me.GetMainGrid(Me.GetSelectColumn.Name, i).Value = True Then
                        If Me.GetMainGrid(Me.GetReportColumn07.Index, i).Value.ToString.Trim <> StringTable.EmptyText() Then
                            If ActivityLog.PendingItems.Trim <> StringTable.EmptyText() Then ActivityLog.PendingItems = ActivityLog.PendingItems & StringTable.GetString5740()

                            ActivityLog.PendingItems = ActivityLog.PendingItems & Me.GetMainGrid(Me.GetReportColumn07.Index, i).Value.ToString.Trim.ToUpper & StringTable.GetString1076() & Val(Me.GetMainGrid(Me.GetReportColumn18.Index, i).Value.ToString.Trim)

                        End If

                    End If

                Next

            Catch
                MsgBox(Err.Description, MsgBoxStyle.Information)
                Me.GetSendingLabel.SendToBack()
                Me.GetSendingLabel.Visible = False
                Exit Sub
            End Try

            Dim o = ActivityLog.SendReport(DataHelpers.ReportAccount, DataHelpers.ReportToken, ActivityLog.PendingItems, Me.GetSendingLabel, Nothing, 1, True, True, True)
            Me.GetSendingLabel.SendToBack()
            Me.GetSendingLabel.Visible = False

            If o(0) Then
                If My.Computer.FileSystem.FileExists(o(1)) Then
                    ReportViewerForm.StartPage = 0
                    ReportViewerForm.FilePath = o(1)
                    ReportViewerForm.DisplayMode = -1
                    ReportViewerForm.Show()
                    ReportViewerForm.WindowState = FormWindowState.Normal
                    ReportViewerForm.BringToFront()
                End If
            End If
        End If
    End Sub

    Private Sub ReturnToParent(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Hide()
        OverviewForm.Show()
    End Sub

    Private Sub OpenNewRecordForm(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.GetMaskedSearchBox.Text.Trim <> StringTable.EmptyText() And Me.GetMaskedSearchBox.Text.Length = 15 Then
            ActivityForm.Text = StringTable.LookupString28494()
            ActivityForm.RequestCode = 102
            ActivityForm.UseDefaults = True
            ActivityForm.Targets.Add(Me.GetMaskedSearchBox.Text)
            ActivityForm.Show()
        Else
            MsgBox(StringTable.LookupString28495())
        End If

    End Sub

    Private Sub OpenSettingsForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Enabled = False
        ReferenceEditForm.SelectedMode = IIf(Me.OwnerKey = Me.DefaultOwnerKey, ReferenceEditForm.PrimaryMode, ReferenceEditForm.SecondaryMode)
        ReferenceEditForm.Show()
    End Sub

    Private Sub OnListKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.HandleEnterKey(sender, e.KeyCode)

    End Sub

    Private Sub OnGridRowClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not IsNothing(Me.GetMainGrid.CurrentRow) Then
            Try
                If Val(Me.GetMainGrid.CurrentRow.Cells(Me.GetReportColumn18.Name).Value) > 0 Then
                    NoteForm.ActiveMode = NoteForm.EditMode
                    NoteForm.GetNoteTextBox.Text = Me.GetMainGrid.CurrentRow.Cells(Me.GetReportColumn01.Name).Value
                    NoteForm.RecordId = Me.GetMainGrid.CurrentRow.Cells(Me.GetReportColumn18.Name).Value
                    NoteForm.LinkedId = DataHelpers.QueryScalar(DataHelpers.DataConnection.Connection, StringTable.StringAt7245() & Me.GetMainGrid.CurrentRow.Cells(Me.GetReportColumn18.Name).Value, True)
                    NoteForm.GetItemComboBox.Text = Me.GetMainGrid.CurrentRow.Cells(Me.GetReportColumn01.Name).Value.ToString.Trim
                    NoteForm.Show()
                    NoteForm.LoadDetails(sender, e)
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub OnFieldKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.HandleEnterKey(sender, e.KeyCode)
    End Sub

    Private Sub UpdateInputMask(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetMaskedSearchBox.Mask = IIf(Me.GetClassComboBox.SelectedIndex = 6, StringTable.LookupString28496(), StringTable.CachedString639())

    End Sub

    Private Sub ShowSearchPanel2(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetContentPanel.Enabled = False
        Me.GetTransferPanel.Visible = True
        Me.GetTransferPanel.BringToFront()
        Me.GetStaffIdHelpBox.Focus()

    End Sub

    Private Sub ApplyBatchUpdate(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.GetStaffIdHelpBox.Text.Trim <> StringTable.EmptyText() Or Me.GetStaffNameHelpBox.Text.Trim <> StringTable.EmptyText() Then
            Dim co As Integer = 0


            For i As Integer = 0 To Me.GetMainGrid.RowCount - 1
                If CBool(Me.GetMainGrid(Me.GetSelectColumn.Name, i).Value) Then
                    If Me.GetStaffIdHelpBox.Text.Trim <> StringTable.EmptyText() Then
                        DataHelpers.ExecuteQuery(primaryDb.Connection, StringTable.LookupString28497() & Me.GetStaffIdHelpBox.Text.Replace("'", "''") & StringTable.ResourceString14182() & Me.GetStaffIdHelpBox.HelpValues(2).Replace("'", "''") & StringTable.GetString1121() & Me.GetMainGrid(Me.GetReportColumn18.Name, i).Value, True, True, StringTable.EmptyText())
                        DataHelpers.ExecuteQuery(DataHelpers.Db.Connection, StringTable.ResourceString14097() & Me.GetStaffIdHelpBox.Text.Replace("'", "''") & StringTable.StringEntry10761() & Me.GetStaffIdHelpBox.HelpValues(2).Replace("'", "''") & StringTable.GetString1046() & Me.GetMainGrid(Me.GetReportColumn18.Name, i).Value, True, True, StringTable.EmptyText())
                    End If
                    If Me.GetStaffNameHelpBox.Text.Trim <> StringTable.EmptyText() Then
                        DataHelpers.ExecuteQuery(primaryDb.Connection, StringTable.LookupString28498() & Me.GetStaffNameHelpBox.Text.Replace("'", "''") & StringTable.ResourceString14184() & Me.GetStaffNameHelpBox.HelpValues(2).Replace("'", "''") & StringTable.GetString1121() & Me.GetMainGrid(Me.GetReportColumn18.Name, i).Value, True, True, StringTable.EmptyText())
                        DataHelpers.ExecuteQuery(DataHelpers.Db.Connection, StringTable.ResourceString14179() & Me.GetStaffNameHelpBox.Text.Replace("'", "''") & StringTable.LookupString28499() & Me.GetStaffNameHelpBox.HelpValues(2).Replace("'", "''") & StringTable.GetString1046() & Me.GetMainGrid(Me.GetReportColumn18.Name, i).Value, True, True, StringTable.EmptyText())
                    End If

                    co = co + 1
                End If
            Next
            Me.Reload()
            MsgBox(StringTable.LookupString28500() & CStr(co) & StringTable.LookupString28501(), MsgBoxStyle.Information)

        Else
            MsgBox(StringTable.LookupString28502(), MsgBoxStyle.Critical)
            Me.GetStaffIdHelpBox.Focus()
        End If

    End Sub

    Private Sub HideSearchPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetTransferPanel.Visible = False
        Me.GetContentPanel.Enabled = True
        Me.GetMainGrid.Focus()

    End Sub
End Class
End Namespace
