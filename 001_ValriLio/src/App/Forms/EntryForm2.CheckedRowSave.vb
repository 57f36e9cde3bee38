Namespace App.Forms
Partial Public Class EntryForm2
    Inherits Form

    Public EntryType As Integer

    Private Sub RefreshInputStates(sender As System.Object, e As System.EventArgs)
        If LockedCheckBox.Checked Then
            DetailPanel.Enabled = False
            OptionPanel.Enabled = False
        Else
            Dim showOptions As Boolean = False
            showOptions = IIf(ModeComboBox.SelectedIndex >= 3 + IIf(EntryType = BalanceTools.Choice35, 1, 0), True, False)
            OptionPanel.Visible = showOptions
            ModeCaptionLabel.Text = IIf(ModeComboBox.SelectedIndex = 2 Or ModeComboBox.SelectedIndex = 5 + IIf(EntryType = BalanceTools.Choice35, 1, 0), Localization.StringTable.CachedString29148(), Localization.StringTable.CachedString29149())
            ModeHintLabel.Text = Localization.StringTable.CachedString29150() & IIf(ModeComboBox.SelectedIndex = 2 Or ModeComboBox.SelectedIndex = 5 + IIf(EntryType = BalanceTools.Choice35, 1, 0), Localization.StringTable.CachedString29148(), Localization.StringTable.CachedString29149())

            If ModeComboBox.SelectedIndex = 3 + IIf(EntryType = BalanceTools.Choice35, 1, 0) Then
                DetailPanel.Visible = False
            Else
                DetailPanel.Visible = True
            End If
            If showOptions Then
                DetailPanel.Top = OptionPanel.Bottom + 1
            Else
                DetailPanel.Top = OptionPanel.Top
            End If

            If Not _firstFlag Then
                FirstValueBox.Text = 0
                SecondValueBox.Text = 0
                ThirdValueBox.Text = 0
                FourthValueBox.Text = 0
                StartTimeBox.Text = 0
                EndTimeBox.Text = 0
                BreakBox.Text = 0
                EntryBox34.Text = 0
                EntryBox41.Text = 0
                ExtraValueBox1.Text = 0
                ExtraValueBox2.Text = 0
                ExtraValueBox3.Text = 0
                EntryBox33.Text = 0
                EntryBox40.Text = 0


                If ModeComboBox.SelectedIndex > 0 Then
                    If FirstValueBox.Visible Then FirstValueBox.Text = DataHelpers.TargetObject(IIf(ModeComboBox.SelectedIndex = 1 Or ModeComboBox.SelectedIndex = 4 + IIf(EntryType = BalanceTools.Choice35, 1, 0), DataHelpers.PrimaryFirstKey, IIf(ModeComboBox.SelectedIndex = 2 Or ModeComboBox.SelectedIndex = 5 + IIf(EntryType = BalanceTools.Choice35, 1, 0), DataHelpers.DateKey, 0)))
                    If SecondValueBox.Visible Then SecondValueBox.Text = DataHelpers.TargetObject(IIf(ModeComboBox.SelectedIndex = 1 Or ModeComboBox.SelectedIndex = 4 + IIf(EntryType = BalanceTools.Choice35, 1, 0), DataHelpers.SecondaryFirstKey, IIf(ModeComboBox.SelectedIndex = 2 Or ModeComboBox.SelectedIndex = 5 + IIf(EntryType = BalanceTools.Choice35, 1, 0), DataHelpers.SecondarySecondKey, 0)))
                    If StartTimeBox.Visible Then StartTimeBox.Text = DataHelpers.TargetObject(DataHelpers.StartTimeKey)
                    If EndTimeBox.Visible Then EndTimeBox.Text = DataHelpers.TargetObject(DataHelpers.EndTimeKey)
                    If BreakBox.Visible Then BreakBox.Text = DataHelpers.TargetObject(DataHelpers.BreakKey)
                    If EntryBox34.Visible Then EntryBox34.Text = DataHelpers.TargetObject(DataHelpers.ResumeKey)
                    If EntryBox41.Visible Then EntryBox41.Text = DataHelpers.TargetObject(DataHelpers.TotalKey)
                End If
            End If

            ValuesPanel.Enabled = ModeComboBox.SelectedIndex >= 1
            FirstValueBox.Enabled = ValuesPanel.Enabled
            SecondValueBox.Enabled = ValuesPanel.Enabled
            ThirdValueBox.Enabled = ValuesPanel.Enabled
            FourthValueBox.Enabled = ValuesPanel.Enabled
            StartTimeBox.Enabled = ValuesPanel.Enabled
            EndTimeBox.Enabled = ValuesPanel.Enabled
            BreakBox.Enabled = ValuesPanel.Enabled
            EntryBox34.Enabled = ValuesPanel.Enabled
            EntryBox41.Enabled = ValuesPanel.Enabled
            ExtraValueBox1.Enabled = ValuesPanel.Enabled
            ExtraValueBox2.Enabled = ValuesPanel.Enabled
            ExtraValueBox3.Enabled = ValuesPanel.Enabled
            EntryBox33.Enabled = ValuesPanel.Enabled
            EntryBox40.Enabled = ValuesPanel.Enabled
            ReloadWhenUnchecked(sender, e)
        End If

    End Sub

    Private Sub ReloadWhenUnchecked(sender As System.Object, e As System.EventArgs)
        If LockedCheckBox.Checked Then Exit Sub
        RecalculateTotals()
    End Sub


    Private Sub EditSelectedRow(sender As System.Object, e As System.EventArgs)
        If Not DataHelpers.IsEditingAllowed Then
            MsgBox(Localization.StringTable.CachedString29162(), MsgBoxStyle.Information, Localization.StringTable.CachedText1229())
            Exit Sub
        End If
        If RecordsGrid.CurrentRow Is Nothing Then Exit Sub

        Dim i As Integer = DateHelper.ParseMonth(RecordsGrid.CurrentRow.Cells(MonthColumn.Name).Value)
        If i >= 1 And i <= 12 Then
            If EntryType = BalanceTools.Choice35 Then
                If DataHelpers.ScoreGrid(i, 7) = 1 Then
                    MsgBox(Localization.StringTable.CachedString29163(), MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        DataHelpers.SelectedRowIndex = RecordsGrid.CurrentRow.Index
        DataHelpers.SelectedRecordText = DataHelpers.LookupScalar(DataHelpers.DataConnection.Connection, Localization.StringTable.RecordQueryPrefix() & RecordsGrid.CurrentRow.Cells(GetPartyColumn.Name).Value, True)

        ReportHelpers.ShowReportForm(ReportHelpers.Slot4, Me, False, False, False)


    End Sub

    Public Function SaveCheckedRows(ByVal bSQl As Boolean) As Object

        Dim s As String
        Dim result As Integer

        s = Localization.StringTable.EmptyText()

        If My.Forms.MainForm.UseTemplateCheckBox.Checked Then
            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.DataFolderPath & Localization.StringTable.CachedString29164())
            s = ReportHelpers.OutputBuffer.Substring(0, ReportHelpers.OutputBuffer.IndexOf(Localization.StringTable.GetCachedString7949()) + 6)
        End If

        _appendMode = IIf(DataHelpers.TargetObject(DataHelpers.AppendModeKey) = 1, True, False)
        Dim irow As Integer
        For irow = 0 To RecordsGrid.RowCount - 1
            Try
                If RecordsGrid(SelectColumn.Name, irow).Value Then
                    If result = 1 Then s = s + ReportHelpers.DefaultSlot
                    result = 1
                    s = s & BuildReport(bSQl, irow)
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Localization.StringTable.GetCachedString7870() & irow)
            End Try
        Next
        If result = 0 Then
            Select Case MsgBox(Localization.StringTable.CachedString29165(), MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    If RecordsGrid.CurrentRow IsNot Nothing Then
                        s = s & BuildReport(bSQl, RecordsGrid.CurrentRow.Index)
                        result = 1
                    End If
            End Select
        End If

        If My.Forms.MainForm.UseTemplateCheckBox.Checked And s.Trim <> Localization.StringTable.EmptyText() Then
            s = s & Localization.StringTable.CachedText1528() & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(Localization.StringTable.GetCachedString7872()))
            ReportHelpers.OutputBuffer = s
        End If

        If result = 0 Then
            ReportHelpers.OutputBuffer = Localization.StringTable.EmptyText()
            MsgBox(Localization.StringTable.CachedString29166(), MsgBoxStyle.Information)
            RecordsGrid.Focus()
        End If

        Return True
    End Function


End Class
End Namespace
