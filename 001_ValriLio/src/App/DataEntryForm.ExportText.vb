Imports App.Forms
Imports DataEntry
Imports Localization
Imports mySWTOOL.melraRel

Namespace App
    Partial Public Class DataEntryForm
        Inherits System.Windows.Forms.Form

        Dim IsFilterActive As Boolean
        Dim _isReady As Boolean
        Private _collapsedTop As Integer

        Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
            BusyIndicator.Visible = True
            RecalculatePrices()
            If sender.Name = Textbox8.Name And _focusOnMatch = True Then GetButton03.Focus()
        End Sub

        Private Sub OnDateValidating(ByVal sender As Object, ByVal e As System.EventArgs)
            GetTextBox23.Text = DaysTextbox.Text
            Try
                If sender.Name = DatePicker1.Name Then
                    With DatePicker1
                        If Not .IsBlankDate(StringTable.DefaultText(), False) Then
                            If DataHelpers.RunCounter = 2017 And Not DataHelpers.PeriodFlag1 And Not DataHelpers.PeriodFlag2 And Not DataHelpers.PeriodFlag3 Then
                                If Not DateHelper.IsDateInRange(DatePicker1.Text, StringTable.StringAt7317() & DataHelpers.RunCounter, StringTable.GetString1071() & DataHelpers.RunCounter + 1) Then
                                    DatePicker1.Focus() : Return
                                End If
                            ElseIf DataHelpers.RunCounter > 2017 Then
                                If Not DateHelper.IsDateInRange(DatePicker1.Text, StringTable.GetString1070() & DataHelpers.RunCounter, StringTable.GetString1071() & DataHelpers.RunCounter + 1) Then
                                    DatePicker1.Focus() : Return
                                End If
                            End If
                        End If
                    End With
                End If
            Catch
            End Try
            DueDatePicker.Text = DatePicker1.AddDaysInDate(DaysTextbox.Value, DatePicker1.Text)
            If ImportModule.RecordValues(ImportModule.FlagIndex) = StringTable.GetString1018() Then OptionCheckBox.Checked = True
            CopyFieldsFromSource(sender, e)
            LoadRecord()
            Try
                Dim code As String = StringTable.DefaultText()
                Try
                    code = ImportModule.RecordValues(ImportModule.PrefixIndex) : If DataHelpers.TargetObject(DataHelpers.MonthCodeKey) = 1 Then code &= TextFormatter.PadText(ToolModule.GetMon(DatePicker1.Text, False), 2, "0"c)
                    If DataHelpers.TargetObject(DataHelpers.SuffixCodeKey) = 1 Then code &= StringTable.GetString1125()
                    code &= Textbox1.Text.Trim
                    code += ImportModule.RecordValues(ImportModule.SuffixIndex)
                Catch
                    code = ImportModule.RecordValues(ImportModule.PrefixIndex) & DataHelpers.Db.Settings(StringTable.GetCachedString7866()) & ImportModule.RecordValues(ImportModule.SuffixIndex)
                End Try
                GetReferenceBox.Text = code
            Catch
            End Try
        End Sub

        Private Sub OnEditRowClick(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not DataHelpers.IsConfigured Then MsgBox("請先設定!", MsgBoxStyle.Information) : Return
            Dim month As Integer = DateHelper.ParseMonth(DataGrid1.CurrentRow.Cells(GetTextColumn20.Name).Value)
            If month >= 1 And month <= 12 Then
                If CurrentMode = ModeSummary Then If DataHelpers.ScoreGrid(month, 7) = 1 Then MsgBox("已完成！不可再派車!", MsgBoxStyle.Information) : Return
            End If
            DataHelpers.SelectedRowIndex = DataGrid1.CurrentRow.Index : DataHelpers.SelectedCode = DataHelpers.LookupScalar(DataHelpers.DataConnection.ConnectionString, StringTable.CodeQueryText() & DataGrid1.CurrentRow.Cells(GetColumn32.Name).Value, True)
            DataHelpers.SelectedName = DataGrid1.CurrentRow.Cells(GetTextColumn222.Name).Value.ToString()
            Try : DataHelpers.SelectedDestination = DataHelpers.LookupScalar(DataHelpers.Db.connectionString, "中轉目的地" & _documentCode & "／名稱" & DataGrid1.CurrentRow.Cells(GetColumn35.Name).Value, True).ToString.Trim
            Catch : DataHelpers.SelectedDestination = StringTable.DefaultText() : End Try
            If DataHelpers.SelectedDestination.Trim = StringTable.DefaultText() Then DataHelpers.SelectedDestination = DataGrid1.CurrentRow.Cells(GetTextColumn21.Name).Value.ToString.Trim
            ReportHelpers.ShowReportForm(ReportHelpers.Slot4, Me, False, False, False)
        End Sub

        Public Function BuildExportText(detailed As Boolean)
            Dim result As String = StringTable.DefaultText()
            Dim found As Integer
            Dim line As String = StringTable.DefaultText()
            If ExportOptionsForm.AppendCheckBox.Checked Then ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.DataFolder & "tmp.txt")
            For rowIndex = 0 To DataGrid1.RowCount - 1
                Try
                    If DataGrid1(GetCheckBoxColumn1.Name, rowIndex).Value Then
                        found = 1
                        If result.Trim <> StringTable.DefaultText() Then result += ReportHelpers.DefaultSlot
                        line = BuildExportLine(detailed, rowIndex)
                        result += line
                        If ExportOptionsForm.DetailCheckBox.Checked Then result += ReportHelpers.DefaultSlot + BuildReport(rowIndex)
                    End If
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical, "第" & rowIndex)
                End Try
            Next
            If found = 0 Then
                If MsgBox("沒輸入任何資料! 是否以作用列為寫入值?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    result += BuildExportLine(detailed, DataGrid1.CurrentRow.Index)
                    If ExportOptionsForm.DetailCheckBox.Checked Then result += ReportHelpers.DefaultSlot + BuildReport(DataGrid1.CurrentRow.Index)
                Else
                    result = StringTable.DefaultText()
                    ReportHelpers.OutputBuffer = StringTable.DefaultText()
                    Return False
                End If
            End If
            If ExportOptionsForm.AppendCheckBox.Checked And result.Trim <> StringTable.DefaultText() Then
                result &= StringTable.CachedText1528() & ReportHelpers.OutputBuffer.Substring(Math.Max(0, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872())))
                ReportHelpers.OutputBuffer = result
            End If
            Return True
        End Function

        Public Function BuildExportTextAll(detailed As Boolean)
            Dim result As String = StringTable.DefaultText()
            Try
                If CurrentMode = CategoryExpense Then
                    _viewMode = 2 : _documentCode = StringTable.CachedText1270() : _cycle = BalanceTools.Choice88
                ElseIf CurrentMode = CategoryTransfer Then
                    _viewMode = 2 : _documentCode = StringTable.CachedText1269() : _cycle = BalanceTools.Choice89
                Else
                    _viewMode = 1 : _documentCode = StringTable.CachedText1269() : _cycle = BalanceTools.Choice81
                    _isReady = IIf(ImportModule.RecordValues(ImportModule.ReadyIndex) = StringTable.GetString1018() And Not HighlightEmptyFourth, True, False)
                End If
                ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.DataFolder & "tmp.txt")
                For rowIndex = 0 To SelectionListForm.ListGrid.RowCount - 1
                    Try
                        If SelectionListForm.ListGrid(StringTable.GetStringSlot2633(), rowIndex).Value Then
                            If result.Trim <> StringTable.DefaultText() Then result += ReportHelpers.DefaultSlot
                            result += BuildExportLine(detailed, rowIndex)
                        End If
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Critical, "第" & rowIndex)
                    End Try
                Next
                If result.Trim <> StringTable.DefaultText() Then
                    result &= StringTable.CachedText1528() & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872()))
                    ReportHelpers.OutputBuffer = result
                End If
            Catch
                MsgBox(Err.Description)
                Return False
            End Try
            Return True
        End Function

        Private Sub UpdateControlVisibility(ByVal sender As Object, ByVal e As System.EventArgs)
            If DataHelpers.RunCounter >= 2019 Then GetActiveCheckBox2.Visible = IIf(CurrentMode = ModeSummary And (KindCombo.SelectedIndex = 0 Or KindCombo.SelectedIndex = 3 _
                                                                           Or SubKindCombo.SelectedIndex = 1), True, False)
            SourceTextbox.Visible = IIf(KindCombo.Text = StringTable.OtherTypeText(), True, False)
            ExtraLabel1.Visible = IIf(KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3, True, False)
            ExtraTextbox1.Visible = IIf(KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3, True, False)
            ExtraLabel2.Visible = IIf(KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3, True, False)
            ExtraTextbox2.Visible = IIf(KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3, True, False)
            If HighlightEmptyFourth Then
                GetExampleLabel.Text = StringTable.FixedLabelText()
            Else
                GetExampleLabel.Visible = ExtraTextbox2.Visible Or KindCombo.SelectedIndex = 7 Or KindCombo.SelectedIndex = 9
                GetNoteTextbox2.Visible = ExtraTextbox2.Visible Or KindCombo.SelectedIndex = 7 Or KindCombo.SelectedIndex = 9
            End If
            If CurrentMode = AdminRole Then
                If KindCombo.SelectedIndex = 2 Then
                    GetDetailPanel.Visible = True : GetListPanel.Top = GetDetailPanel.Bottom
                    GetExampleLabel.Visible = ExtraTextbox2.Visible
                    GetNoteTextbox2.Visible = ExtraTextbox2.Visible : ModeCombo.SelectedIndex = 2
                ElseIf KindCombo.SelectedIndex = 7 Or KindCombo.SelectedIndex = 9 Then
                    ModeCombo.SelectedIndex = 2
                ElseIf GetListPanel.Top <> _collapsedTop Then
                    GetDetailPanel.Visible = False : GetListPanel.Top = _collapsedTop
                End If
            ElseIf CurrentMode = ModeSummary Then
                If KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 7 Or GetActiveCheckBox2.Checked Then ModeCombo.SelectedIndex = 2
            End If
            If KindCombo.Text = StringTable.OtherTypeText() And SourceTextbox.Text.Trim = StringTable.DefaultText() Then SourceTextbox.Text = ImportModule.RecordValues(ImportModule.DefaultSourceIndex)
            OptionCombo.Items.Clear()
            If KindCombo.SelectedIndex = 2 Or KindCombo.SelectedIndex = 3 Or KindCombo.SelectedIndex = 9 Then
                OptionCombo.Items.Add(StringTable.GetString5938()) : OptionCombo.Items.Add(StringTable.GetString5939())
            ElseIf KindCombo.SelectedIndex = 7 Then
                OptionCombo.Items.Add(StringTable.ShortOptionText()) : OptionCombo.Items.Add(StringTable.GetStringSlot2372())
            Else
                OptionCombo.Items.Add(StringTable.DefaultOptionText())
                If CurrentMode = AdminRole Then OptionCombo.Items.Add(StringTable.DecodedText3103()) Else OptionCombo.Items.Add(StringTable.AltOptionText())
            End If
        End Sub

        Private Sub OnGridCellSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
            Try
                If IsFilterActive Then
                    If DataGrid1.CurrentRow.Cells(GetColumn36.Name).Value = StringTable.GetString1018() _
                        Or DataGrid1.CurrentRow.Cells(StringTable.StringAt6433()).Value Then
                        Button4.Enabled = False : Button5.Enabled = False : ActionButton.Enabled = False
                    Else
                        Button4.Enabled = True : Button5.Enabled = True : ActionButton.Enabled = True
                    End If
                    Try
                        If _columnsReordered Then
                            Try
                                GetColumn54.DisplayIndex = DataGrid1.Columns.Count - 1 : GetColumn18.DisplayIndex = DataGrid1.Columns.Count - 1
                            Catch
                            End Try
                        End If
                    Catch ex As Exception
                    End Try

                End If
            Catch
                Button4.Enabled = False : Button5.Enabled = False : ActionButton.Enabled = False
            End Try
        End Sub
    End Class
End Namespace
