Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports Localization

Namespace App.Forms
Partial Public Class DataEntryForm2
    Inherits Form

    Dim cur_powcode As String
    Dim total_row_In_ADGrid As DataGridViewRow
    Dim ItemTypeWhereCnd As String
    Dim CatYPWhereCnd As String
    Dim DateWhereCnd As String

    Private Sub OpenEditPanel(sender As Object, e As EventArgs)
        Try
            If Not DataHelpers.IsLoggedIn Then
                MsgBox(StringTable.ResolveString28765(), MsgBoxStyle.Information, StringTable.CachedText1229())
                RecordGrid.Focus()
            Else
                _isEditing = True
                If Not IsNothing(RecordGrid.CurrentCell) Then
                    _rowCount = RecordGrid.CurrentCell.RowIndex
                    _savedColumnIndex = RecordGrid.CurrentCell.ColumnIndex
                End If

                EntryPanel.BringToFront()
                EntryPanel.Visible = True
                ItemGrid.Enabled = False
                LoadSelectedRecord()
                DateTextbox.Focus()
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub
    Private Sub LoadSelectedRecord()
        Try
            _recordId = RecordGrid.CurrentRow.Cells(GetGridTextColumn28.Name).Value
            CategoryLabel.Text = RecordGrid.CurrentRow.Cells(GetGridTextColumn01.Name).Value
            DateTextbox.Text = Math.Abs(RecordGrid.CurrentRow.Cells(GetGridTextColumn03.Name).Value)
            AmountTextbox.Text = RecordGrid.CurrentRow.Cells(GetGridTextColumn19.Name).Value
            CategoryCombo.SelectedIndex = IIf(Val(RecordGrid.CurrentRow.Cells(GetGridTextColumn03.Name).Value) > 0, BalanceTools.Choice13, BalanceTools.BackupPrefix) - 1

            If Val(RecordGrid.CurrentRow.Cells(GetGridTextColumn03.Name).Value) = 0 Then
                Dim itemType As Integer = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResolveString28766() & _recordId, False)
                CategoryCombo.SelectedIndex = IIf(itemType = BalanceTools.Choice38, 1, 0)
            End If

            Dim NewAddssss As String = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString28428() & _recordId, False)
            EntryDate.SetDateInShowFormat(NewAddssss, False)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub ForwardKeyDown(sender As Object, e As KeyEventArgs)
        DataHelpers.CloseOnKey(sender, e.KeyCode)
    End Sub
    Private Sub OnCellClickHidePanel(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If e.ColumnIndex = RecordGrid.Columns(GetGridTextColumn24.Name).Index Or e.ColumnIndex = RecordGrid.Columns(GetGridTextColumn25.Name).Index Or e.ColumnIndex = RecordGrid.Columns(GetGridTextColumn26.Name).Index Or e.ColumnIndex = RecordGrid.Columns(GetGridTextColumn26.Name).Index Then
                CancelButton.Visible = False
            Else
                CancelButton.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnGridEnterKey(sender As Object, e As KeyEventArgs)
        If RecordGrid.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If EditButton.Enabled And myCLM_FromAnothRCP = False Then
                    e.Handled = True
                    OpenEditPanel(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub OpenDetailsWindow(sender As Object, e As EventArgs)
        frm_PowcodeHistory.DG_p_code = Me
        frm_PowcodeHistory.Dgv_p_code_List = RecordGrid
        frm_PowcodeHistory.Show()
    End Sub

    Public Sub RecalculateTotals(Optional IsFirsttimecomeIn As Boolean = True)

        Try
            Dim row_Index As Integer = 0
            total_row_In_ADGrid = Nothing
            For row_Index = 0 To RecordGrid.RowCount - 1
                If IsNothing(total_row_In_ADGrid) Then
                    total_row_In_ADGrid = CType(RecordGrid.Rows(0).Clone, DataGridViewRow)
                    total_row_In_ADGrid.Cells(GetGridTextColumn03.Index).Value = 0.0
                    total_row_In_ADGrid.Cells(GetGridTextColumn05.Index).Value = 0.0
                    total_row_In_ADGrid.Cells(GetGridTextColumn07.Index).Value = 0.0
                    total_row_In_ADGrid.Cells(GetGridTextColumn08.Index).Value = 0.0
                    total_row_In_ADGrid.Cells(GetGridTextColumn27.Index).Value = 0.0
                    total_row_In_ADGrid.Cells(GetGridTextColumn26.Index).Value = 0.0
                    total_row_In_ADGrid.Cells(GetGridTextColumn24.Index).Value = 0.0
                    total_row_In_ADGrid.Cells(GetGridTextColumn25.Index).Value = 0.0
                    total_row_In_ADGrid.Cells(TempDebitBalanceColumn.Index).Value = 0.0
                    total_row_In_ADGrid.Cells(TempCreditBalanceColumn.Index).Value = 0.0
                End If

                total_row_In_ADGrid.Cells(GetGridTextColumn03.Index).Value += RecordGrid.Rows(row_Index).Cells(GetGridTextColumn03.Name).Value
                total_row_In_ADGrid.Cells(GetGridTextColumn05.Index).Value += RecordGrid.Rows(row_Index).Cells(GetGridTextColumn05.Name).Value
                total_row_In_ADGrid.Cells(GetGridTextColumn07.Index).Value += RecordGrid.Rows(row_Index).Cells(GetGridTextColumn07.Name).Value
                total_row_In_ADGrid.Cells(GetGridTextColumn08.Index).Value += RecordGrid.Rows(row_Index).Cells(GetGridTextColumn08.Name).Value
                total_row_In_ADGrid.Cells(GetGridTextColumn27.Index).Value += RecordGrid.Rows(row_Index).Cells(GetGridTextColumn27.Name).Value
                total_row_In_ADGrid.Cells(GetGridTextColumn26.Index).Value += RecordGrid.Rows(row_Index).Cells(GetGridTextColumn26.Name).Value
                total_row_In_ADGrid.Cells(GetGridTextColumn24.Index).Value += RecordGrid.Rows(row_Index).Cells(GetGridTextColumn24.Name).Value
                total_row_In_ADGrid.Cells(GetGridTextColumn25.Index).Value += RecordGrid.Rows(row_Index).Cells(GetGridTextColumn25.Name).Value
                total_row_In_ADGrid.Cells(TempDebitBalanceColumn.Index).Value += RecordGrid.Rows(row_Index).Cells(TempDebitBalanceColumn.Name).Value
                total_row_In_ADGrid.Cells(TempCreditBalanceColumn.Index).Value += RecordGrid.Rows(row_Index).Cells(TempCreditBalanceColumn.Name).Value
            Next

            If IsNothing(total_row_In_ADGrid) Then
                StartLabel.Text = "0"
                ReferenceLabel.Text = "0"
                DurationLabel.Text = "0"
                EndLabel.Text = "0"
                OwnerLabel.Text = "0"
                CodeLabel.Text = "0"
                NoteLabel.Text = "0"
                RemarkLabel.Text = "0"
                Exit Sub
            End If

            StartLabel.Text = Math.Round(total_row_In_ADGrid.Cells(GetGridTextColumn26.Index).Value, 2)
            ReferenceLabel.Text = Math.Round(total_row_In_ADGrid.Cells(GetGridTextColumn27.Index).Value, 2)
            DurationLabel.Text = Math.Round(total_row_In_ADGrid.Cells(GetGridTextColumn24.Index).Value, 2)
            EndLabel.Text = Math.Round(total_row_In_ADGrid.Cells(GetGridTextColumn25.Index).Value, 2)

            OwnerLabel.Text = Math.Round(total_row_In_ADGrid.Cells(GetGridTextColumn03.Index).Value, 2)
            CodeLabel.Text = Math.Round(total_row_In_ADGrid.Cells(GetGridTextColumn05.Index).Value, 2)

            NoteLabel.Text = Math.Round(total_row_In_ADGrid.Cells(GetGridTextColumn07.Index).Value, 2)
            RemarkLabel.Text = Math.Round(total_row_In_ADGrid.Cells(GetGridTextColumn08.Index).Value, 2)

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub ApplyTypeFilter2(sender As Object, e As EventArgs)
        If MonthlyOption.Checked Then
            _columnFilter1 = StringTable.ResolveString28767()

        ElseIf WeeklyOption.Checked Then
            _columnFilter1 = StringTable.ResolveString28768()

        ElseIf GetOptionNoneRadio.Checked Then
            _columnFilter1 = StringTable.ResolveString28769()

        Else
            _columnFilter1 = StringTable.DefaultText()

        End If

        DataHelpers.baseCommandText = ToolModule.RetQueryStr
        RecordGrid.DataSource = Nothing
        If cur_powcode <> StringTable.DefaultText() Or DataHelpers.baseCommandText <> StringTable.DefaultText() Then
            FillRow(False)
        End If
    End Sub
    Private Sub ApplyRadioFilter(sender As Object, e As EventArgs)
        If AllOption.Checked Then
            _columnFilter1 = StringTable.ResolveString28770()

        ElseIf CustomOption.Checked Then
            _columnFilter1 = StringTable.ResolveString28771()

        ElseIf GetOptionAllRadio.Checked Then
            _columnFilter1 = StringTable.ResolveString28772()

        Else
            _columnFilter1 = StringTable.DefaultText()

        End If

        DataHelpers.baseCommandText = ToolModule.queryStr
        RecordGrid.DataSource = Nothing
        If cur_powcode <> StringTable.DefaultText() Or DataHelpers.baseCommandText <> StringTable.DefaultText() Then
            FillRow(False)
        End If
    End Sub

    Private Sub ApplyCategoryFilter2(sender As Object, e As EventArgs)
        If SortCombo.SelectedIndex > 0 Then
            DateWhereCnd = StringTable.StringAt7195() & SortCombo.SelectedIndex

        Else
            DateWhereCnd = StringTable.DefaultText()

        End If
        FillRow(False)
    End Sub


    Private Sub ApplyCodeFilter(sender As Object, e As EventArgs)
        If GetSecondaryHelpBox.Text.Trim() <> StringTable.DefaultText() Then
            ItemTypeWhereCnd = StringTable.ResolveString28773() & GetSecondaryHelpBox.HelpValues(GetSecondaryHelpBox.HelpValues.Length - 1)

        Else
            ItemTypeWhereCnd = StringTable.DefaultText()
        End If
        FillRow(False)
    End Sub
    Private Sub ApplyNameFilter(sender As Object, e As EventArgs)
        If GetPrimaryHelpBox.Text.Trim() <> StringTable.DefaultText() Then
            CatYPWhereCnd = StringTable.ResolveString28774() & GetPrimaryHelpBox.HelpValues(GetPrimaryHelpBox.HelpValues.Length - 1)

        Else
            CatYPWhereCnd = StringTable.DefaultText()
        End If
        FillRow(False)
    End Sub
    Private Sub OpenRecordEditor(sender As Object, e As EventArgs)
        If Not IsNothing(RecordGrid.CurrentRow) Then
            Try
                If Val(RecordGrid.CurrentRow.Cells(GetGridTextColumn28.Name).Value) > 0 Then

                    If DataHelpers.HasConfiguredValue(RecordGrid.CurrentRow.Cells(GetGridTextColumn28.Name).Value) Then
                        FrmADI_add.SubWcountADtitle = FrmADI_add.AttachGRdTitle
                        FrmADI_add.tb_aditemNo.Text = RecordGrid.CurrentRow.Cells(GetGridTextColumn01.Name).Value
                        FrmADI_add.attach_pid = RecordGrid.CurrentRow.Cells(GetGridTextColumn28.Name).Value
                        FrmADI_add.attach_supid = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8992() & RecordGrid.CurrentRow.Cells(GetGridTextColumn28.Name).Value, True)
                        FrmADI_add.tb_sourceCode.Text = RecordGrid.CurrentRow.Cells(GetGridTextColumn01.Name).Value.ToString().Trim()

                        FrmADI_add.Show()
                        FrmADI_add.SubWcount_Button_Click(sender, e)
                    Else
                        MsgBox(StringTable.ResolveString28775(), MsgBoxStyle.Information)
                    End If
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        End If
    End Sub
    Private Sub FilterRowsByText(sender As Object, e As EventArgs)
        If Not IsNothing(RecordGrid.CurrentCell) Then
            If NameTextBox.Text.Trim() <> StringTable.DefaultText() Then
                For RowIndex As Integer = 0 To RecordGrid.RowCount - 1 Step 1
                    Try
                        RecordGrid.Rows(RowIndex).Visible = IIf(RecordGrid.Rows(RowIndex).Cells(GetGridTextColumn01.Name).Value.ToString().ToUpper().IndexOf(NameTextBox.Text.ToUpper()) > -1, True, False)
                    Catch
                    End Try
                Next

            Else
                For RowIndex As Integer = 0 To RecordGrid.RowCount - 1 Step 1
                    Try
                        RecordGrid.Rows(RowIndex).Visible = True
                    Catch
                    End Try
                Next

            End If
        End If
    End Sub
    Private Sub ImportRecords(sender As Object, e As EventArgs)
        GetProgressBar.Visible = True
        GetProgressBar.BringToFront()
        Try
            Dim ProRowCount As Integer = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.ResolveString28776(), True)
            GetProgressBar.Maximum = ProRowCount
            GetProgressBar.Value = 1
            GetProgressBar.Step = 1
            GetProgressBar.Visible = True
            GetProgressBar.BringToFront()
        Catch
        End Try
        Try
            DataHelpers.ConnectionHolder.command = New OleDbCommand(StringTable.ResolveString28777(), DataHelpers.ConnectionHolder.connectionString)
            DataHelpers.ConnectionHolder.reader = DataHelpers.ConnectionHolder.command.ExecuteReader
            While DataHelpers.ConnectionHolder.reader.Read
                DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResolveString28778() & Val(DataHelpers.ConnectionHolder.reader(StringTable.ColumnNameText1()).ToString()) & StringTable.ResolveString28779() & Val(DataHelpers.ConnectionHolder.reader(StringTable.ColumnNameText2()).ToString()) & StringTable.ResolveString28780() & DataHelpers.ConnectionHolder.reader(StringTable.ColumnNameText3()).ToString().Trim().Replace("'", "''") & StringTable.CachedText1460() & DataHelpers.ConnectionHolder.reader(StringTable.ValueColumnText()), True, True, StringTable.DefaultText())
                DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt12447() & DataHelpers.ConnectionHolder.reader(StringTable.ColumnNameText4()).ToString().Trim().Replace("'", "''") & StringTable.SeparatorText() & DataHelpers.ConnectionHolder.reader(StringTable.ColumnNameText5()).ToString().Trim().Replace("'", "''") & StringTable.CachedText1460() & DataHelpers.ConnectionHolder.reader(StringTable.ValueColumnText()), True, True, StringTable.DefaultText())
                DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt12443() & DataHelpers.ConnectionHolder.reader(StringTable.ColumnNameText6()).ToString().Trim().Replace("'", "''") & StringTable.CachedText1460() & DataHelpers.ConnectionHolder.reader(StringTable.ValueColumnText()), True, True, StringTable.DefaultText())
                DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt12444() & DataHelpers.ConnectionHolder.reader(StringTable.CachedText1478()).ToString().Trim().Replace("'", "''") & StringTable.CachedText1460() & DataHelpers.ConnectionHolder.reader(StringTable.ValueColumnText()), True, True, StringTable.DefaultText())
                Try
                    GetProgressBar.Value += 1
                Catch
                End Try
            End While
            DataHelpers.ConnectionHolder.command.Dispose()
            DataHelpers.ConnectionHolder.reader.Close()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        Finally
            If Not IsNothing(DataHelpers.ConnectionHolder.reader) Then DataHelpers.ConnectionHolder.reader.Close()
            If Not IsNothing(DataHelpers.ConnectionHolder.command) Then DataHelpers.ConnectionHolder.command.Dispose()
        End Try
        GetProgressBar.SendToBack()
        GetProgressBar.Visible = False
    End Sub
    Private Sub GenerateReportPrimary(sender As Object, e As EventArgs)
        Dim periodFilter As String = StringTable.ResolveString28781() & DataHelpers.currentPeriod
        ImportFiles(DataHelpers.ConnectionHolder2.connectionString, StringTable.SourceTableText(), StringTable.CachedText1351(), StringTable.ResolveString28704(), periodFilter)
        periodFilter = StringTable.ResolveString28781() & (DataHelpers.currentPeriod - 1)
        ImportFiles(DataHelpers.ConnectionHolder2.connectionString, StringTable.SourceTableText(), StringTable.CachedText1351(), StringTable.ResolveString28705(), periodFilter)
        FillRow(True)
    End Sub
    Private Sub GenerateReportSecondary(sender As Object, e As EventArgs)
        Dim periodFilter As String = StringTable.ResolveString28782() & DataHelpers.currentPeriod
        ImportFiles(DataHelpers.ConnectionHolder2.connectionString, StringTable.SourceTableText(), StringTable.CachedText1355(), StringTable.ResolveString28707(), periodFilter)
        periodFilter = StringTable.ResolveString28782() & (DataHelpers.currentPeriod - 1)
        ImportFiles(DataHelpers.ConnectionHolder2.connectionString, StringTable.SourceTableText(), StringTable.CachedText1355(), StringTable.ResolveString28708(), periodFilter)
        FillRow(True)
    End Sub
    Private Sub GenerateReportTertiary(sender As Object, e As EventArgs)
        Dim periodFilter As String = StringTable.ResolveString28783() & DataHelpers.currentPeriod
        ImportFiles(DataHelpers.ConnectionHolder2.connectionString, StringTable.SourceTableText(), StringTable.CachedText1354(), StringTable.ResolveString28710(), periodFilter)
        periodFilter = StringTable.ResolveString28783() & (DataHelpers.currentPeriod - 1)
        ImportFiles(DataHelpers.ConnectionHolder2.connectionString, StringTable.SourceTableText(), StringTable.CachedText1354(), StringTable.ResolveString28711(), periodFilter)
        FillRow(True)
    End Sub

    Private Sub ApplyStatusFilter(sender As Object, e As EventArgs)
        _columnFilter5 = StringTable.DefaultText()
        If GetKeyComboBox.SelectedIndex = 1 Then
            _columnFilter5 = StringTable.ResolveString28784()

        ElseIf GetKeyComboBox.SelectedIndex = 2 Then
            _columnFilter5 = StringTable.ResolveString28785()

        ElseIf GetKeyComboBox.SelectedIndex = 3 Then
            _columnFilter5 = StringTable.ResolveString28786()

        ElseIf GetKeyComboBox.SelectedIndex = 4 Then
            _columnFilter5 = StringTable.ResolveString28787()

        ElseIf GetKeyComboBox.SelectedIndex = 5 Then
            _columnFilter5 = StringTable.ResolveString28788()

        ElseIf GetKeyComboBox.SelectedIndex = 6 Then
            _columnFilter5 = StringTable.ResolveString28789()

        ElseIf GetKeyComboBox.SelectedIndex = 7 Then
            _columnFilter5 = StringTable.ResolveString28790()

        End If

        DataHelpers.baseCommandText = ToolModule.RetQueryStr
        RecordGrid.DataSource = Nothing

        If cur_powcode <> StringTable.DefaultText() Or DataHelpers.baseCommandText <> StringTable.DefaultText() Then
            FillRow(False)
        End If
    End Sub
    Private Sub ApplyKindFilter(sender As Object, e As EventArgs)
        _columnFilter6 = StringTable.DefaultText()
        If GetTargetComboBox.SelectedIndex = 1 Then
            _columnFilter6 = StringTable.ResolveString28791()

        ElseIf GetTargetComboBox.SelectedIndex = 2 Then
            _columnFilter6 = StringTable.ResolveString28792()

        ElseIf GetTargetComboBox.SelectedIndex = 3 Then
            _columnFilter6 = StringTable.ResolveString28793()

        ElseIf GetTargetComboBox.SelectedIndex = 4 Then
            _columnFilter6 = StringTable.ResolveString28794()

        ElseIf GetTargetComboBox.SelectedIndex = 5 Then
            _columnFilter6 = StringTable.ResolveString28795()

        ElseIf GetTargetComboBox.SelectedIndex = 6 Then
            _columnFilter6 = StringTable.ResolveString28796()

        ElseIf GetTargetComboBox.SelectedIndex = 7 Then
            _columnFilter6 = StringTable.ResolveString28797()

        End If

        DataHelpers.baseCommandText = ToolModule.RetQueryStr
        RecordGrid.DataSource = Nothing


        If cur_powcode <> StringTable.DefaultText() Or DataHelpers.baseCommandText <> StringTable.DefaultText() Then
            FillRow(False)
        End If
    End Sub
End Class
End Namespace
