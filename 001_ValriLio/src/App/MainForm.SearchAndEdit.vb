Imports App.Forms
Imports Localization

Namespace App
Partial Public Class MainForm
    Inherits Form

    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If RecordCount = 1001 Then
            My.Forms.ListForm.Show()
            My.Forms.ListForm.Focus()
        ElseIf RecordCount = -1 Then
            My.Forms.MenuForm.MenuBar.Visible = True
            My.Forms.MenuForm.FirstMenu.ShowDropDown()
            My.Forms.MenuForm.FirstMenuItem.Select()
        ElseIf RecordCount = -100 Then
            My.Forms.MenuForm.MenuBar.Visible = True
            My.Forms.MenuForm.SecondMenu.ShowDropDown()
            My.Forms.MenuForm.SecondMenuItem.Select()
        ElseIf RecordCount = -1000 Then
            My.Forms.MenuForm.MenuBar.Visible = True
            My.Forms.MenuForm.ThirdMenu.ShowDropDown()
            My.Forms.MenuForm.ThirdMenuItem.Select()
        End If
    End Sub
    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            HandleEscapeKey(sender, e)
        ElseIf e.KeyCode = Keys.F3 And GetDetailPanel.Enabled Then
            ShowPanel(sender, e)
        ElseIf e.KeyCode = Keys.F4 And GetDetailPanel.Enabled Then
            HandleSecondOptionClick(sender, e)
        ElseIf e.KeyCode = Keys.F5 And GetDetailPanel.Enabled And GetPrintButton.Visible Then
            BeginRowEdit(sender, e)
        ElseIf e.KeyCode = Keys.F7 And GetDetailPanel.Enabled And GetCloseButton.Visible Then
            BeginDetailEdit(sender, e)
        ElseIf e.KeyCode = Keys.F8 Then
            If ResultPanel.Visible Then
                OpenDocument(sender, e)
            Else
                If GetDetailPanel.Enabled And FifthActionButton.Visible Then
                    BeginRowEdit2(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            If GetMainPanel.Visible Then
                SaveRowEdit(sender, e)
            ElseIf ContentPanel.Visible Then
                OnImportClick(sender, e)
            Else
                If GetDetailPanel.Enabled Then
                    HandleFilterOptionClick(sender, e)
                End If
            End If
        End If
    End Sub
    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Hide()
        _isEnabled = False
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, False)
        DataHelpers.PopulateComboBox(GetGroupCombo)

        Try
            GetItemsGrid.RowTemplate.Height = 27
            GetItemsGrid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.GetFontName, 12, FontStyle.Bold)
            GetItemsGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            GetItemsGrid.DefaultCellStyle.Font = New Font(StringTable.GetFontName, 12, FontStyle.Regular)
        Catch
        End Try
        ScreenScaler.ScaleGridColumns(GetItemsGrid, 1.5)
        GetTypeCombo.SelectedIndex = 1
        _isEnabled = True
        RunSearch(_modeOne)
        FifthActionButton.Visible = True
        GetButton1.Visible = True
        ScreenScaler.ScaleGridColumns(ResultGrid, 3)
        LoadGridData()
    End Sub
    Private Sub HandleEscapeKey(sender As Object, e As EventArgs)
        If ItemGrid.Visible Then
            ShowGridPanel(sender, e)
        ElseIf GetMainPanel.Visible Then
            CancelRowEdit(sender, e)
        ElseIf GetFilterPanel.Visible Then
            RestoreGridView(sender, e)
        ElseIf ContentPanel.Visible Then
            HidePanel(sender, e)
        ElseIf ResultPanel.Visible Then
            CancelEdit(sender, e)
        Else
            Close()
        End If
    End Sub


    Private Sub UpdateRowSelection(Optional applyCheck As Boolean = False)
        Try
            If _activeOperationCount > 0 Then
                GetLoadProgress.Visible = True
                GetLoadProgress.BringToFront()
                GetLoadProgress.Value = 0
                GetLoadProgress.Maximum = GetItemsGrid.RowCount
                For j As Integer = 0 To GetItemsGrid.RowCount - 1
                    If applyCheck And GetItemsGrid.Item(StringTable.GetStringSlot2648, j).Value = StringTable.GetDefaultText Then
                        GetItemsGrid.Item(StringTable.GetStringSlot2633, j).Value = GetActiveCheckBox.Checked
                    End If
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                           StringTable.CachedText1268 & IIf(_activeOperationCount = _modeThree, StringTable.CachedText1270, StringTable.CachedText1269) & StringTable.GetCachedString2807 & GetItemsGrid.Item(StringTable.GetStringSlot2633, j).Value & StringTable.GetString1121 &
                           GetItemsGrid.Item(StringTable.CachedString773, j).Value, False, True, StringTable.GetDefaultText)
                    GetLoadProgress.Value += 1
                Next
                GetLoadProgress.SendToBack()
                GetLoadProgress.Visible = False
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Function PromptAndOpenReport(reportType As Integer) As Boolean
        Try
            UpdateRowSelection(False)
            Dim k As String = StringTable.GetDefaultText
            Dim summary(3) As Integer
            Dim stradd As String = IIf(reportType = 55, StringTable.GetCachedString2808, StringTable.GetCachedString2809)
            summary(1) = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetCachedString2810 & stradd, True))
            summary(2) = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetCachedString2811 & stradd, True))
            summary(3) = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetCachedString2812 & stradd, True))
            summary(0) = summary(1) + summary(2) + summary(3)
            k += StringTable.GetCachedString2813 & IIf(reportType = 54, StringTable.GetCachedString2814, StringTable.GetCachedString2815) & StringTable.GetCachedString2816 & StringTable.CachedText1528
            k += StringTable.GetCachedString2817 & summary(1) & StringTable.CachedText1528
            k += StringTable.GetCachedString2818 & summary(2) & StringTable.CachedText1528
            k += StringTable.GetCachedString2819 & summary(3) & StringTable.GetCachedString2820
            k += StringTable.GetCachedString2821 & summary(0) & StringTable.GetCachedString2820
            k += StringTable.GetCachedString2822
            If MsgBox(k, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim sTabADD As String = StringTable.GetDefaultText
                Dim bc As Boolean = False
                Dim ffx As Integer = 0
                Dim OldID As Integer = 0

                Dim sSrcFile As String = StringTable.GetDefaultText
                Try
                    If GetItemsGrid.RowCount > 0 Then
                        Dim sSrcADD As String = StringTable.GetDefaultText
                        Dim arLoc As ArrayList = Nothing
                        If reportType = 55 Then
                            sSrcADD = ImageStore.GetFilePath(StringTable.GetDefaultText, True, -1)
                        Else
                            sSrcADD = ImageStore.GetFilePath(StringTable.GetDefaultText, False, -1, 1)
                        End If
                        If My.Computer.FileSystem.FileExists(sSrcADD) Then
                            Enabled = False
                            DataHelpers.ViewType = 1000
                            My.Forms.ImportForm.ImportStyle = 1005
                            My.Forms.ImportForm.SourceFile = sSrcADD
                            My.Forms.ImportForm.ImportFlag = True
                            My.Forms.ImportForm.ImportType = reportType
                            My.Forms.ImportForm.Show()
                            My.Forms.ImportForm.BringToFront()
                            My.Forms.ImportForm.ActionButton1.Visible = False
                            My.Forms.ImportForm.ActionButton2.Visible = False
                            My.Forms.ImportForm.OptionsPanel.Enabled = False
                        Else
                            MsgBox(StringTable.GetCachedString2823, MsgBoxStyle.Information)
                        End If
                    End If
                Catch
                End Try
            End If
        Catch
            MsgBox(Err.Description)
        End Try
        Return True
    End Function
    Private Sub HandleFilterOptionClick(sender As Object, e As EventArgs)
        ImageStore.IncludeDetails = GetCheckBox1.Checked
        PromptAndOpenReport(54)
    End Sub
    Private Sub HandleSecondOptionClick(sender As Object, e As EventArgs)
        PromptAndOpenReport(55)
    End Sub
    Private Function BuildCriteria() As String
        BuildCriteria = StringTable.GetDefaultText
        Try
            If GetSupplierCombo.SelectedIndex > 0 Then
                BuildCriteria += StringTable.GetCachedString2824 & IIf(GetSupplierCombo.SelectedIndex = 1, StringTable.GetCachedString2825, StringTable.GetCachedString2826)
            End If
            If GetCategoryCombo.SelectedIndex > 0 Then
                BuildCriteria += StringTable.GetCachedString2827 & IIf(GetCategoryCombo.SelectedIndex = 1, StringTable.GetCachedString2828, StringTable.GetCachedString2829)
            End If
            If GetLocationCombo.SelectedIndex > 0 Then
                If GetLocationCombo.SelectedIndex = 13 Then
                    BuildCriteria += StringTable.GetCachedString2830
                ElseIf GetLocationCombo.SelectedIndex = 14 Then
                    BuildCriteria += StringTable.GetCachedString2831
                ElseIf GetLocationCombo.SelectedIndex = 15 Then
                    BuildCriteria += StringTable.GetCachedString2832
                ElseIf GetLocationCombo.SelectedIndex = 16 Then
                    BuildCriteria += StringTable.GetCachedString2833
                ElseIf GetLocationCombo.SelectedIndex = 17 Then
                    Dim tabadd As String = StringTable.GetDefaultText
                    If Not DateHelper.IsBlankDateValue(GetDate1.Text) And Not DateHelper.IsBlankDateValue(GetDate2.Text) Then
                        tabadd = StringTable.GetCachedString2834 & GetDate1.SetDateInSaveFormat & StringTable.GetCachedString2835 & GetDate2.SetDateInSaveFormat
                    ElseIf Not DateHelper.IsBlankDateValue(GetDate1.Text) Then
                        tabadd = StringTable.GetCachedString2834 & GetDate1.SetDateInSaveFormat
                    ElseIf Not DateHelper.IsBlankDateValue(GetDate2.Text) Then
                        tabadd = StringTable.GetCachedString2836 & GetDate2.SetDateInSaveFormat
                    End If
                    If tabadd <> StringTable.GetDefaultText Then
                        BuildCriteria += StringTable.GetString1052 & tabadd
                    End If
                ElseIf GetLocationCombo.SelectedIndex = 18 Then
                    BuildCriteria += StringTable.GetCachedString2837 & DateHelper.ToCompactDate(DateHelper.FormatDate(Now.Date, True))
                Else
                    BuildCriteria += StringTable.GetCachedString2838 & GetLocationCombo.SelectedIndex +
                          IIf(GetLocationCombo.SelectedIndex - 1 > 8, -9, 3)
                End If
            End If
            If GetUnitCombo.SelectedIndex > 0 Then
                BuildCriteria += StringTable.GetCachedString2839 & GetUnitCombo.SelectedIndex
            End If
            If GetStatusCombo.SelectedIndex > 0 Then
                BuildCriteria += StringTable.GetCachedString2840 & GetStatusCombo.SelectedIndex
            End If
            If GetTypeCombo.SelectedIndex > 0 Then
                If GetTypeCombo.SelectedIndex = 3 Or GetTypeCombo.SelectedIndex = 4 Then
                    BuildCriteria += StringTable.GetCachedString2841
                    If GetTypeCombo.SelectedIndex = 4 Then
                        BuildCriteria += StringTable.GetCachedString2842 & 250000 & StringTable.GetCachedString2843
                    Else
                        BuildCriteria += StringTable.GetCachedString2844 & 250000
                    End If
                Else
                    BuildCriteria += StringTable.GetCachedString2845 & GetTypeCombo.Text & StringTable.GetString1059
                End If
            End If
            If GetGroupCombo.SelectedIndex > 0 Then
                BuildCriteria += StringTable.GetCachedString2846 & GetGroupCombo.Text & StringTable.GetString1059
            End If
            If OptionRadioOne.Checked Then
                BuildCriteria += _extraCriteria
            End If
        Catch
            MsgBox(Err.Description)
        End Try

    End Function
    Public Function RunSearch(mode As Integer) As Boolean
        If Not _isEnabled Then Exit Function
        Try
            If _activeOperationCount > 0 Or mode > 0 Then
                If _activeOperationCount > 0 Then UpdateRowSelection(False)
                _activeOperationCount = mode
                Dim criteria As String = BuildCriteria()

                mySWTOOL.melraRel.ToolModule.queryStr =
                StringTable.GetCachedString2847 & IIf(_activeOperationCount = _modeOne, StringTable.GetPrimarySource, StringTable.GetSecondarySource) & criteria
                GetDetailPanel.DbTableName = IIf(_activeOperationCount = _modeThree, StringTable.CachedText1270, StringTable.CachedText1269)
                GetDetailPanel.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020
                GetDetailPanel.DbPassword = StatusFiles.TitleText
                mySWTOOL.melraRel.ToolModule.SetDllGridFld(GetDetailPanel, GetDetailPanel.DbSourcePath, mySWTOOL.melraRel.ToolModule.queryStr & StringTable.GetCachedString2848, StatusFiles.TitleText)

                GetEditButton.BackColor = Color.MintCream
                GetDeleteButton.BackColor = Color.MintCream
                GetRefreshButton.BackColor = Color.MintCream
                Select Case _activeOperationCount
                    Case _modeOne
                        GetEditButton.BackColor = Color.LightCyan
                    Case _modeTwo
                        GetDeleteButton.BackColor = Color.LightCyan
                    Case _modeThree
                        GetRefreshButton.BackColor = Color.LightCyan
                End Select
                If GetItemsGrid.RowCount > 0 Then
                    GetActiveCheckBox.Visible = True
                    GetPrintButton.Enabled = True
                    GetCancelButton.Enabled = True
                    GetSubmitButton.Enabled = True
                    RefreshAllRows()
                    GetItemsGrid.Focus()
                Else
                    GetActiveCheckBox.Visible = False
                    GetPrintButton.Enabled = False
                    GetCancelButton.Enabled = False
                    GetSubmitButton.Enabled = False
                    GetEditButton.Focus()
                End If
            End If
        Catch
            MsgBox(Err.Description)
        End Try
        SeventhDetailLabel.Text = GetItemsGrid.Rows.Count
    End Function
    Private Sub RefreshAllRows()
        Try
            GetLoadProgress.Visible = True
            GetLoadProgress.Value = 0
            GetLoadProgress.Maximum = GetItemsGrid.RowCount
            For j As Integer = 0 To GetItemsGrid.RowCount - 1
                ColorRow(j)
                GetLoadProgress.Value += 1
            Next
            GetLoadProgress.Visible = False
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub HandleFirstModeClick(sender As Object, e As EventArgs)
        RunSearch(_modeOne)
    End Sub
    Private Sub HandleSecondModeClick(sender As Object, e As EventArgs)
        RunSearch(_modeTwo)
    End Sub
    Private Sub HandleThirdModeClick(sender As Object, e As EventArgs)
        RunSearch(_modeThree)
    End Sub
    Private Sub HandleRefreshClick(sender As Object, e As EventArgs)
        UpdateRowSelection(True)
    End Sub

    Private Sub HandleCellClick(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If Not IsNothing(GetItemsGrid.CurrentRow) Then
                GetLabel2.Visible = IIf(GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2671).Value.ToString <> StringTable.GetDefaultText, True, False)
                GetLabel4.Visible = IIf(GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2654).Value.ToString <> StringTable.GetDefaultText, True, False)
            End If
        Catch

        End Try
    End Sub
    Private Sub BeginRowEdit(sender As Object, e As EventArgs)
        Try
            If Not IsNothing(GetItemsGrid.CurrentRow) Then
                GetEnabledCheckBox.Checked = IIf(GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2635).Value = StringTable.GetString1018, True, False)
                GetSearchBox.Text = GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2648).Value
                SixthEntryTextbox.Text = GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2651).Value
                FifthEntryTextbox.Text = GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2654).Value
                FourthEntryTextbox.Text = GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2671).Value

                GetDetailPanel.Enabled = False
                GetMainPanel.Visible = True
                GetMainPanel.BringToFront()
                GetSearchBox.Focus()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub SaveRowEdit(sender As Object, e As EventArgs)
        Try
            GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2635).Value = IIf(GetEnabledCheckBox.Checked, StringTable.GetString1018, StringTable.GetString1102)
            GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2648).Value = GetSearchBox.Text
            GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2651).Value = SixthEntryTextbox.Text
            GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2654).Value = FifthEntryTextbox.Text
            GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2671).Value = FourthEntryTextbox.Text
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                    StringTable.CachedText1268 & IIf(_activeOperationCount = _modeThree, StringTable.CachedText1270, StringTable.CachedText1269) & StringTable.GetCachedString2849 & GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2635).Value & StringTable.GetCachedString2850 _
                      & SqlText(GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2648).Value) & StringTable.GetCachedString2851 _
                      & SqlText(GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2651).Value) & StringTable.GetCachedString2852 _
                      & SqlText(GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2654).Value) & StringTable.GetCachedString2853 _
                      & SqlText(GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2671).Value) & StringTable.GetString1135 _
                      & GetItemsGrid.CurrentRow.Cells(StringTable.CachedString773).Value, False, True, StringTable.GetDefaultText)
            ColorRow(GetItemsGrid.CurrentRow.Index)
            CancelRowEdit(sender, e)
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub CancelRowEdit(sender As Object, e As EventArgs)
        GetDetailPanel.Enabled = True
        GetMainPanel.Visible = False
        GetItemsGrid.Focus()
    End Sub
    Private Sub BeginDetailEdit(sender As Object, e As EventArgs)
        Try
            If Not IsNothing(GetItemsGrid.CurrentRow) Then
                FilterCombo.Text = GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2663).Value
                GetQuantityBox.Text = GetItemsGrid.CurrentRow.Cells(StringTable.GetStringSlot2665).Value.ToString
                GetTextBox1.Text = GetItemsGrid.CurrentRow.Cells(StringTable.GetCachedString2854).Value.ToString

                GetDetailPanel.Enabled = False
                GetFilterPanel.Visible = True
                GetFilterPanel.BringToFront()
                FilterCombo.Focus()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
End Namespace
