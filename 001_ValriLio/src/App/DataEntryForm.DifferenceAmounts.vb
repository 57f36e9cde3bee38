Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits Form
    Private Sub SetControlsEnabled(Optional ByVal isEnabled As Boolean = True)
        GetAmountTextbox.Enabled = isEnabled
        Textbox8.Enabled = isEnabled
        GetRadioButton4.Enabled = isEnabled
        GetRadioButton5.Enabled = isEnabled
    End Sub
    Private Sub RefreshCurrentRow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetTextbox7.Text = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.GetString8825 & DataGrid1.CurrentRow.Cells(StringTable.CachedString773).Value, True)
        GetTextbox2.Text = GetTextbox7.Value
        RecalculateTotals2()
    End Sub
    Private Sub ComputeAndUpdateDifference(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim readings As Double() = New Double(2) {}
            readings(1) = Val(DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.GetString8826 & DataGrid1.CurrentRow.Cells(StringTable.CachedString773).Value, True)) '保留原來的起訖時間
            readings(2) = Val(DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.GetString8827 & DataGrid1.CurrentRow.Cells(StringTable.CachedString773).Value, True))
            GetTextbox7.Text = Math.Round(readings(2) - readings(1), 0)
            Dim databasePath As String = DataHelpers.PreviousBasePath & StringTable.GetString1043 & DataHelpers.RunCounter + 1
            If My.Computer.FileSystem.FileExists(databasePath & StringTable.GetString1020) Then
                If MsgBox(StringTable.GetString8828 & DataHelpers.RunCounter + 1 & StringTable.GetString8829,
                          vbYesNo) = MsgBoxResult.Yes Then
                    Dim connection As OleDb.OleDbConnection = New OleDb.OleDbConnection(StringTable.LazyString1955 & databasePath & StringTable.LazyString1956 & StatusFiles.TitleText & StringTable.ConnectionTail)
                    connection.Open()
                    Try
                        readings(1) = Val(DataHelpers.QueryValue(connection, StringTable.GetString8830 & DataHelpers.RunCounter & StringTable.GetCachedString2840 & DataGrid1.CurrentRow.Cells(StringTable.CachedString773).Value, True)) '前棒
                        readings(2) = Val(DataHelpers.QueryValue(connection, StringTable.GetString8831 & DataHelpers.RunCounter & StringTable.GetCachedString2840 & DataGrid1.CurrentRow.Cells(StringTable.CachedString773).Value, True)) '後棒
                        GetTextbox7.Text = GetTextbox7.Value + Math.Round(readings(2) - readings(1), 0) '累加
                    Finally
                        connection.Close()
                    End Try
                End If
            End If
        Catch '找不到檔案就不用累加
        End Try
        GetTextbox2.Text = GetTextbox7.Value
        RecalculateTotals2()
    End Sub
    Private Sub PadCodesWithZeros(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '自動補0的作用
        Dim rowIndex As Integer = 0
        Dim paddedCode As String = StringTable.DefaultText
        If MsgBox(StringTable.GetString8832 & ImportModule.RecordValues(ImportModule.CodeLengthSlot) & StringTable.GetString8833, vbDefaultButton2 + vbYesNo + vbQuestion, StringTable.GetString8834) = vbYes Then
            For rowIndex = 0 To DataGrid1.RowCount - 1
                If Len(DataGrid1(GetTextColumn21.Name, rowIndex).Value) <> ImportModule.RecordValues(ImportModule.CodeLengthSlot) Then
                    paddedCode = DataHelpers.PadCode(DataGrid1(GetTextColumn21.Name, rowIndex).Value, ImportModule.RecordValues(ImportModule.CodeLengthSlot), "0"c)
                    DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.GetString8835 & paddedCode & StringTable.CachedText1460 & DataGrid1(GetColumn35.Name, rowIndex).Value, True, True, StringTable.DefaultText)
                End If
            Next
            RefreshGrid(-1)
        End If
    End Sub
    Private Sub OnReloadClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RecalculatePrices()
    End Sub
    Private Sub OnCommitClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LoadRecordDetails2()
    End Sub
    Private Sub ShowEditPanel2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetHeaderPanel.Visible = True
        GetHeaderPanel.BringToFront()
        EntryPanel.Enabled = False
        GetNameTextbox.Text = AmountWordsTextbox.Text.Trim.Replace(StringTable.ReplaceSource, StringTable.CachedText1528)
        GetNameTextbox.Focus()
    End Sub
    Private Sub HideEditPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetHeaderPanel.Visible = False
        EntryPanel.Enabled = True
        If IsEditMode Then
            DataGrid2.CurrentCell.Value = GetNameTextbox.Text.Replace(StringTable.GetCachedString2820, StringTable.DefaultText).Replace(StringTable.CachedText1528, StringTable.ReplaceSource)
            SendKeys.Send(StringTable.GetString8836)
            DataGrid2.Focus()
        Else
            AmountWordsTextbox.Text = GetNameTextbox.Text.Replace(StringTable.GetCachedString2820, StringTable.DefaultText).Replace(StringTable.CachedText1528, StringTable.ReplaceSource)
            AmountWordsTextbox.Focus()
        End If
    End Sub
    Private Sub OnRefreshClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RecalculatePrices()
    End Sub
    Private Sub ApplyFilterSelection(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _currentFilter2 = StringTable.DefaultText
        If GetUnitCombo.SelectedIndex > 0 Then _currentFilter2 = StringTable.GetCachedString2846 & GetUnitCombo.Text & StringTable.GetString1059
        RefreshGrid(-1)
    End Sub
    Private Sub UpdatePercentage(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetDescriptionTextbox.Value > 0 Then
            GetDefaultTextbox.Text = Math.Round(IIf(ImportModule.RecordValues(ImportModule.CurrencySlot) = 1, Textbox2.Value, AltAmountTextbox.Value) * GetDescriptionTextbox.Value / 100, 0)
            GetDefaultTextbox.Enabled = False
        Else
            GetDefaultTextbox.Enabled = True
        End If
    End Sub
    Private Sub RefreshAmountFields()
        GetDescriptionTextbox.Text = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.GetString8837 & RecordId, False)
        If GetDescriptionTextbox.Value = 0 Then
            If AccountHelpBox.Text.Trim <> StringTable.DefaultText Then
                GetDescriptionTextbox.Text = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.GetString8837 & AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1), False)
            Else
                GetDefaultTextbox.Text = StringTable.DefaultText
            End If
        End If
        GetDefaultTextbox.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(IIf(ImportModule.RecordValues(ImportModule.CurrencySlot) = 1, Textbox2.Value, AltAmountTextbox.Value) * GetDescriptionTextbox.Value / 100, 0, True, False)
    End Sub
    Private Sub OnAmountChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefreshAmountFields()
    End Sub
    Private Sub OnApplyClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefreshGrid(-1)
    End Sub
    Private Sub OpenDetailForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetQuantityTextbox.Text.Trim <> StringTable.DefaultText Then
            My.Forms.RecordDetailForm.ViewOnly = False
            My.Forms.RecordDetailForm.FromEntry = True
            My.Forms.RecordDetailForm.RecordId = RecordId
            My.Forms.RecordDetailForm.AltIndex = AltIndex
            My.Forms.RecordDetailForm.Show()
        Else
            MsgBox(StringTable.NoticeText, vbInformation)
        End If
    End Sub
    Private Sub OnCloseClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataHelpers.SetControlTooltip(sender)
    End Sub
    Private Sub OpenSecondaryDetailForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetAmountTextbox.Text.Trim <> StringTable.DefaultText Then
            My.Forms.SecondaryDetailForm.ViewOnly = False
            My.Forms.SecondaryDetailForm.FromEntry = True
            My.Forms.SecondaryDetailForm.ItemId = _recordCount
            My.Forms.SecondaryDetailForm.Show()
        Else
            MsgBox(StringTable.GetString8838, vbInformation)
        End If
    End Sub
    Private Sub OnResetClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RecalculatePrices()
    End Sub
    Private Sub ShowEditPanelFromCell(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetHeaderPanel.Visible = True
        GetHeaderPanel.BringToFront()
        EntryPanel.Enabled = False
        GetNameTextbox.Text = DataGrid2.CurrentCell.Value
        GetNameTextbox.Focus()
    End Sub
    Private Sub MoveFocusNext(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DataGrid2.Focused Then
            Try
                If ImportModule.RecordValues(ImportModule.FocusSlot) = StringTable.GetString1018 Then
                    GetInfoTextbox.Focus()
                Else
                    If ModeCombo.SelectedIndex > 1 Then
                        NextFocusTextbox.Focus()
                    Else
                        StylishButton2.Focus()
                    End If
                End If
            Catch '找不到上一控制項
                StylishButton2.Focus()
            End Try
        Else
            DataGrid2.Focus()
        End If
    End Sub
    Private Sub OnIdleCheck(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not _isBusy Then RecalculateTotals()
    End Sub
    Private Sub SetAllRowsChecked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For i As Integer = 0 To DataGrid1.RowCount - 1
            DataGrid1(GetCheckBoxColumn1.Name, i).Value = GetOption1.Checked
        Next
    End Sub
    Private Sub SaveAllRows()
        Try
            DataHelpers.Db.Command = New OleDb.OleDbCommand(StringTable.SelectText & _cycle & StringTable.StringAt7263 & CurrentId, DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            Try
                While DataHelpers.Db.Reader.Read
                    ImportModule.ApplyAdjustment(DataHelpers.Db.Reader(StringTable.GetStringSlot2440), DataHelpers.Db.Reader(StringTable.GetStringSlot2452), BalanceTools.Choice12, DataHelpers.Db.Reader(StringTable.FieldText), GetStatusCode())
                End While
            Finally
                DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
            End Try
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7305)
        End Try

        Dim itemName As String = StringTable.DefaultText
        For rowIndex As Integer = 0 To DataGrid2.RowCount - 2
            Try
                _recordCount = DataGrid2(IdColumn.Name, rowIndex).Value
                If _recordCount > 0 Then
                    itemName = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.LocalizedText7718 & _recordCount, True)
                    NextSequence = Val(DataGrid2(GetTextColumn1.Name, rowIndex).Value)
                    If NextSequence = 0 Then
                        NextSequence = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.QueryText01, -1)
                        DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.QueryText02 & NextSequence & StringTable.GetString1076 & _cycle & StringTable.GetString1076 & _endMonth & StringTable.GetString1076 & CurrentId & StringTable.QueryText03, True, True, StringTable.GetString1077 & NextSequence)
                        DataGrid2(GetTextColumn1.Name, rowIndex).Value = NextSequence
                    End If
                    DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.QueryText04 & DatePicker1.SetDateInSaveFormat & StringTable.QueryText05 & Textbox1.Text.Trim.Replace("'", "''") & StringTable.GetString1087 & RecordId & StringTable.LocalizedText7715 & HelpIndex & StringTable.LocalizedText7716 & _recordCount & StringTable.QueryText06 & Convert.ToString(DataGrid2(DetailColumn01.Name, rowIndex).Value).Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString8582 & DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.QueryText07 & _recordCount, True) & StringTable.GetString1094 & StringTable.LocalizedText7717 & itemName & StringTable.LocalizedText7719 & DataGrid2(DetailColumn02.Name, rowIndex).Value & StringTable.GetString1076 & StringTable.QueryText08 & GetQuantityTextbox.Text.Replace("'", "''") & StringTable.QueryText09 & DataGrid2(DetailColumn03.Name, rowIndex).Value & StringTable.QueryText10 & DataGrid2(DetailColumn04.Name, rowIndex).Value & StringTable.QueryText11 & DataGrid2(DetailColumn05.Name, rowIndex).Value & StringTable.GetString1076 & StringTable.QueryText12 & DataGrid2(DetailColumn06.Name, rowIndex).Value & StringTable.QueryText13 & Val(DataGrid2(DetailColumn07.Name, rowIndex).Value) & StringTable.QueryText14 & DataGrid2(DetailColumn08.Name, rowIndex).Value & StringTable.LocalizedText7720 & DataGrid2(DetailColumn09.Name, rowIndex).Value & StringTable.GetString8839 & StringTable.QueryText15 & DataGrid2(DetailColumn10.Name, rowIndex).Value & StringTable.QueryText16 & DataGrid2(DetailColumn11.Name, rowIndex).Value & StringTable.QueryText17 & DataGrid2(DetailColumn12.Name, rowIndex).Value & StringTable.LocalizedText7722 & DataGrid2(DetailColumn13.Name, rowIndex).Value & StringTable.GetString1076 & StringTable.QueryText18 & DataGrid2(DetailColumn14.Name, rowIndex).Value & StringTable.QueryText19 & DataGrid2(DetailColumn14.Name, rowIndex).Value & StringTable.QueryText20 & DataGrid2(DetailColumn15.Name, rowIndex).Value & StringTable.LocalizedText7723 & DataGrid2(DetailColumn16.Name, rowIndex).Value & StringTable.GetString1076 & StringTable.QueryText21 & DataGrid2(DetailColumn17.Name, rowIndex).Value & StringTable.QueryText22 & DataGrid2(DetailColumn18.Name, rowIndex).Value & StringTable.QueryText23 & DataGrid2(DetailColumn19.Name, rowIndex).Value & StringTable.DefaultText & StringTable.GetString1100 & NextSequence, True, True, StringTable.DefaultText)
                    DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.QueryText24 & DataGrid2(DetailColumn20.Name, rowIndex).Value & StringTable.CachedText1460 & NextSequence, False, True, StringTable.DefaultText)
                    DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.QueryText25 & NextSequence, False, True, StringTable.DefaultText)
                    If CurrentMode = ModeSummary Then
                        Select Case DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.LocalizedText7725 & _recordCount, False)
                            Case 2 : DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.LocalizedText7726 & DataGrid2(DetailColumn08.Name, rowIndex).Value & StringTable.GetString1100 & NextSequence, False, True, StringTable.DefaultText)
                            Case 3 : DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.LocalizedText7727 & DataGrid2(DetailColumn08.Name, rowIndex).Value & StringTable.GetString1100 & NextSequence, False, True, StringTable.DefaultText)
                            Case 4 : DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.LocalizedText7728 & DataGrid2(DetailColumn08.Name, rowIndex).Value & StringTable.GetString1100 & NextSequence, False, True, StringTable.DefaultText)
                            Case Else : DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.LocalizedText7729 & NextSequence, False, True, StringTable.DefaultText)
                        End Select
                    End If
                    Dim mappedId As Integer = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.GetString8840 & _recordCount, True)
                    DataHelpers.RunSql(DataHelpers.Db.connectionString, StringTable.LocalizedText7745 & mappedId & StringTable.GetString1121 & NextSequence, True, True, StringTable.DefaultText)
                    ImportModule.ApplyAdjustment(_recordCount, DataGrid2(DetailColumn03.Name, rowIndex).Value, BalanceTools.Choice11, _endMonth, GetStatusCode())
                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7305)
            End Try
        Next
        SetControlsEnabled(True)
    End Sub
End Class
End Namespace
