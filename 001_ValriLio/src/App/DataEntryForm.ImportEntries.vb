Imports App.Forms
Imports DataEntry
Imports Localization
Imports mySWTOOL.melraRel

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Private _isAddingNew As Boolean

    Private Sub RunImport(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.SourcePath.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.GetString8938(), MsgBoxStyle.Information)
            Exit Sub
        End If
        If DataHelpers.DestinationPath.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.GetString8939(), MsgBoxStyle.Information)
            Exit Sub
        End If
        ActivityLog.SelectedCodes = StringTable.EmptyText()

        GetLabel4.Visible = True
        GetLabel4.BringToFront()
        For rowIndex As Integer = 0 To DataGrid1.RowCount - 1
            If DataGrid1.Rows(rowIndex).Visible And (GetRadioButton13.Checked Or DataGrid1.Item(GetCheckBoxColumn1.Name, rowIndex).Value = True) Then
                ActivityLog.AddCode(DataGrid1.Item(GetTextColumn23.Index, rowIndex).Value.ToString.ToUpper.Trim)
            End If
        Next
        Dim result = ActivityLog.Export(DataHelpers.SourcePath, DataHelpers.DestinationPath, ActivityLog.SelectedCodes, GetLabel4, Nothing, 3, True, False, True)
        GetLabel4.Visible = False
        If result(0) Then
            If My.Computer.FileSystem.FileExists(result(1)) Then
                My.Forms.ReportViewer.StartIndex = 0
                My.Forms.ReportViewer.FilePath = result(1)
                Select Case CurrentMode
                    Case ModeSummary
                        My.Forms.ReportViewer.ReportMode = 0
                    Case AdminRole
                        My.Forms.ReportViewer.ReportMode = 1
                    Case CategoryExpense
                        My.Forms.ReportViewer.ReportMode = 2
                    Case CategoryTransfer
                        My.Forms.ReportViewer.ReportMode = 3
                End Select
                My.Forms.ReportViewer.Show()
                My.Forms.ReportViewer.WindowState = FormWindowState.Normal
                My.Forms.ReportViewer.BringToFront()
            End If

        End If
    End Sub

    Private Sub ShowEntryPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        GetTextBox9.DecimalsPlaces = Textbox8.DecimalsPlaces
        GetTextBox5.DecimalsPlaces = Textbox8.DecimalsPlaces
        EntryPanel.Enabled = False
        GetPanel1.Visible = True
        GetPanel1.BringToFront()
        If Not IsBrowsing Then
            ResetEntryInputs(sender, e)
        Else
            GetGridView1.Focus()
        End If
    End Sub
    Private Sub ResetEntryInputs(ByVal sender As Object, ByVal e As System.EventArgs)
        If _recordCount > 0 Then
            _isAddingNew = False
            GetTextBox123.Text = StringTable.EmptyText()
            GetHelpBox12.Text = StringTable.EmptyText()
            GetTextBox9.Text = StringTable.EmptyText()
            GetTextBox112.Text = StringTable.EmptyText()
            GetTextBox102.Text = StringTable.EmptyText()
            GetTextBox8.Text = StringTable.EmptyText()
            GetTextBox7.Text = StringTable.EmptyText()
            EntryDatePicker.Text = StringTable.EmptyText()
            GetLabel92.Text = StringTable.EmptyText()
            GetHelpBox12.DbCondition = StringTable.GetString8940() & _recordCount & StringTable.GetString8941()
            GetPanelGrid1.Enabled = False
            GetPanel2.Enabled = True
            If _hasLogged Then
                GetHelpBox12.Focus()
            Else
                GetTextBox123.Focus()
            End If
        Else
            MsgBox(StringTable.GetString8942(), MsgBoxStyle.Information)
            GetAmountTextbox.Focus()
        End If

    End Sub
    Private Sub BeginEditEntry(ByVal sender As Object, ByVal e As System.EventArgs)
        _isAddingNew = True
        GetPanelGrid1.Enabled = False
        GetPanel2.Enabled = True
        GetHelpBox12.DbCondition = StringTable.GetString8940() & _recordCount & StringTable.GetString8943() & GetGridView1.CurrentRow.Cells(colId.Name).Value & StringTable.ClosingText()
        If _hasLogged Then
            GetHelpBox12.Focus()
        Else
            GetTextBox123.Focus()
        End If

    End Sub
    Private Sub DeleteCurrentRow(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If MsgBox(StringTable.GetString8944(), MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                Dim lbcheck As Boolean = True
                If Not _hasLogged Then
                    If GetGridView1.CurrentRow.Cells(colId.Name).Value > 0 Then
                        If DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8945() & GetGridView1.CurrentRow.Cells(colId.Name).Value, False) > 0 Then
                            lbcheck = False
                            MsgBox(StringTable.GetString8946(), MsgBoxStyle.Critical)
                        End If

                    End If
                End If

                If lbcheck Then
                    If MsgBox(StringTable.GetString8947(), MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                        GetGridView1.Rows.RemoveAt(GetGridView1.CurrentRow.Index)
                        RefreshButtonState()
                    End If
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub ExitEditMode()
        GetPanelGrid1.Enabled = True
        GetPanel2.Enabled = False
        GetGridView1.Focus()
    End Sub
    Private Sub OpenLookupForm(ByVal sender As Object, ByVal e As System.EventArgs)
        My.Forms.LookupList.CallerForm = Me
        My.Forms.LookupList.TargetGrid = DataGrid2
        My.Forms.LookupList.Show()
    End Sub
    Private Sub SaveEntry(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetTextBox123.Text.Trim = StringTable.EmptyText() And Not _hasLogged Then
            MsgBox(StringTable.GetString8948(), MsgBoxStyle.Information)
            GetTextBox123.Focus()
            Exit Sub
        End If
        If GetHelpBox12.Text.Trim = StringTable.EmptyText() And _hasLogged Then
            MsgBox(StringTable.GetString8949(), MsgBoxStyle.Information)
            GetHelpBox12.Focus()
            Exit Sub
        End If
        If GetTextBox9.Value = 0F Then
            MsgBox(StringTable.GetString8950(), MsgBoxStyle.Information)
            GetTextBox9.Focus()
            Exit Sub
        End If

        Dim lints As Integer = 0
        Dim lintzisc As Integer = NextSequence
        Dim lstidesc As String = GetTextBox123.Text.Trim
        Dim lfltts As Double = GetTextBox9.Value
        Dim lfltzidj As Double = GetTextBox7.Value
        Dim lstzbz As String = GetTextBox112.Text.Trim
        Dim lstpz As String = GetTextBox102.Text.Trim
        Dim lstypj As String = GetTextBox8.Text.Trim
        Dim datets As String = StringTable.EmptyText()
        If EntryDatePicker.IsBlankDate(StringTable.EmptyText(), False) = False Then
            datets = EntryDatePicker.Text
        End If
        Dim lintidag As Integer = 0
        If _hasLogged Then
            lstidesc = GetHelpBox12.Text.Trim
            lintidag = GetHelpBox12.HelpValues(GetHelpBox12.HelpValues.Length - 1)
            lintzisc = GetHelpBox12.HelpValues(GetHelpBox12.HelpValues.Length - 2)
            Dim lfltysc As Double = ComputeBalance(lintidag)
            If _isAddingNew Then
                lfltysc += Val(GetGridView1.CurrentRow.Cells(colAmount.Name).Value.ToString)
            End If
            lfltysc -= GetTextBox9.Value
            If lfltysc < 0 Then
                MsgBox(StringTable.GetString1059() & GetHelpBox12.Text & StringTable.GetString8951(), MsgBoxStyle.Information)
                GetTextBox9.Focus()
                Exit Sub
            End If
        Else
            If _isAddingNew Then
                Dim lpc = Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8952() & GetGridView1.CurrentRow.Cells(colId.Name).Value, False))
                If (GetTextBox9.Value < lpc) Then
                    MsgBox(StringTable.GetString8953(), MsgBoxStyle.Critical)
                    GetTextBox9.Focus()
                    Exit Sub
                End If

            End If
        End If

        If Not _isAddingNew Then
            GetGridView1.Rows.Add(1)
            lints = GetGridView1.Rows.Count - 1
            GetGridView1.Item(colId.Name, lints).Value = 0
            If _hasLogged Then
                GetGridView1.Item(colDebit.Name, lints).Value = lfltts
                GetGridView1.Item(colCredit.Name, lints).Value = 0
            Else
                GetGridView1.Item(colDebit.Name, lints).Value = 0
                GetGridView1.Item(colCredit.Name, lints).Value = lfltts

            End If

        Else
            lints = GetGridView1.CurrentRow.Index
        End If
        GetGridView1.Item(colLinkId.Name, lints).Value = lintidag
        GetGridView1.Item(colParentId.Name, lints).Value = lintzisc

        GetGridView1.Item(colDescription.Name, lints).Value = lstidesc
        GetGridView1.Item(colAmount.Name, lints).Value = lfltts
        GetGridView1.Item(colUnitValue.Name, lints).Value = lfltzidj
        GetGridView1.Item(colNote.Name, lints).Value = lstzbz
        GetGridView1.Item(colVoucher.Name, lints).Value = lstpz
        GetGridView1.Item(colDocument.Name, lints).Value = lstypj
        GetGridView1.Item(colDate.Name, lints).Value = datets
        RefreshButtonState()
        If _isAddingNew Then
            ExitEditMode()
        Else
            ResetEntryInputs(sender, e)
        End If
    End Sub
    Private Sub LoadRows()
        Try
            GetGridView1.Rows.Clear()
            Dim lyt As OleDb.OleDbCommand
            Dim lr As OleDb.OleDbDataReader
            If NextSequence > 0 Then
                If _hasLogged Then
                    lyt = New OleDb.OleDbCommand(StringTable.LinkedQueryPrefix() & NextSequence & StringTable.LinkedQuerySuffix(), DataHelpers.ConnectionHolder2.connectionString)
                Else
                    lyt = New OleDb.OleDbCommand(StringTable.GetString8954() & NextSequence & StringTable.GetString8955(), DataHelpers.ConnectionHolder2.connectionString)
                End If

                lr = lyt.ExecuteReader()
                While lr.Read()
                    GetGridView1.Rows.Add(1)
                    GetGridView1.Item(colParentId.Name, GetGridView1.RowCount - 1).Value = lr(StringTable.CachedText1355())
                    GetGridView1.Item(colLinkId.Name, GetGridView1.RowCount - 1).Value = lr(StringTable.Text6964())
                    GetGridView1.Item(colId.Name, GetGridView1.RowCount - 1).Value = lr(StringTable.IdField())
                    GetGridView1.Item(colDescription.Name, GetGridView1.RowCount - 1).Value = lr(StringTable.Text6942()).ToString.Trim
                    GetGridView1.Item(colAmount.Name, GetGridView1.RowCount - 1).Value = lr(StringTable.Text6945())

                    GetGridView1.Item(colDebit.Name, GetGridView1.RowCount - 1).Value = lr(StringTable.StringAt7140())
                    GetGridView1.Item(colCredit.Name, GetGridView1.RowCount - 1).Value = lr(StringTable.CreditField())
                    GetGridView1.Item(colUnitValue.Name, GetGridView1.RowCount - 1).Value = lr(StringTable.Text6958())
                    GetGridView1.Item(colNote.Name, GetGridView1.RowCount - 1).Value = lr(StringTable.GetString4654()).ToString.Trim
                    GetGridView1.Item(colVoucher.Name, GetGridView1.RowCount - 1).Value = lr(StringTable.Text6952()).ToString.Trim
                    GetGridView1.Item(colDocument.Name, GetGridView1.RowCount - 1).Value = lr(StringTable.Text6955()).ToString.Trim
                    GetGridView1.Item(colDate.Name, GetGridView1.RowCount - 1).Value = SetDateInShowFormat(lr(StringTable.StringAt7186()).ToString)
                End While
                DataHelpers.CloseReader(lyt, lr, Nothing)
            End If
        Catch ex As Exception

        End Try
        RefreshButtonState()
    End Sub


    Private Sub RefreshButtonState()
        UpdateTotal()
        If GetGridView1.RowCount = 0 Then
            GetButton4.Enabled = False
            GetButton6.Enabled = False
            Textbox8.Enabled = True
            GetButton5.Focus()
        Else
            GetButton4.Enabled = True
            GetButton6.Enabled = True
            Textbox8.Enabled = False
            GetGridView1.Focus()
        End If
    End Sub


    Private Function ImportRecords(ByVal key As Integer) As Boolean
        Dim success As Boolean = False
        Try

            If _hasLogged Then
                Try


                    Dim ld = New OleDb.OleDbCommand(StringTable.GetString8956() & key, DataHelpers.ConnectionHolder2.connectionString)
                    Dim le As OleDb.OleDbDataReader = ld.ExecuteReader()
                    While le.Read()
                        WriteAdjustment(BalanceTools.Choice12, le(StringTable.Text6945()), le(StringTable.Text6964()))
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8957() & le(StringTable.IdField()), True, True, StringTable.EmptyText())
                    End While
                    DataHelpers.CloseReader(ld, le, Nothing)

                Catch ex As Exception

                End Try

            Else
                Try
                    Dim lc As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.GetString8958() & key & StringTable.GetString8959(), DataHelpers.ConnectionHolder2.connectionString)
                    Dim lr As OleDb.OleDbDataReader = lc.ExecuteReader()

                    While lr.Read()
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8957() & lr(StringTable.IdField()), True, True, StringTable.EmptyText())

                    End While
                    DataHelpers.CloseReader(lc, lr, Nothing)
                Catch ex As Exception

                End Try

            End If

        Catch ex As Exception

        End Try
        Return success
    End Function
    Private Sub WriteAdjustment(ByVal kind As Integer, ByVal amount As Double, ByVal itemId As Integer)
        If kind = BalanceTools.Choice12 Then
            amount = -amount
        End If
        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8960() & amount & StringTable.GetString8961() & amount & StringTable.GetString1121() & itemId, True, True, StringTable.EmptyText())
    End Sub
    Private Function SaveAllRows2() As Boolean
        Dim success As Boolean = False
        Try
            Dim lint As Integer = 0
            Dim rowIndex As Integer = 0
            For rowIndex = 0 To GetGridView1.RowCount - 1
                Try


                    lint = GetGridView1.Item(colId.Name, rowIndex).Value
                    If lint = 0 Then
                        lint = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text6931(), -1)

                    End If
                    If _hasLogged Then
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8962() & lint & StringTable.GetString1076() & GetGridView1.Item(colParentId.Name, rowIndex).Value & StringTable.GetString1076() & NextSequence & StringTable.GetString1076() & GetGridView1.Item(colLinkId.Name, rowIndex).Value & StringTable.ClosingText(), False, True, StringTable.GetString1077() & lint)
                        WriteAdjustment(BalanceTools.Choice11, GetGridView1.Item(colAmount.Name, rowIndex).Value, GetGridView1.Item(colLinkId.Name, rowIndex).Value)
                    Else
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8962() & lint & StringTable.GetString1076() & NextSequence & StringTable.GetString8963(), False, True, StringTable.GetString1077() & lint)
                    End If
                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8964() & (DirectCast(Textbox1, TextBox).Text.Trim.Replace("'", "''")) & StringTable.GetString8965() & DatePicker1.SetDateInSaveFormat() & StringTable.GetString8966() & RecordId & StringTable.GetString8967() & DirectCast(GetQuantityTextbox, TextBox).Text.Trim.Replace("'", "''") & StringTable.GetString8968() & _recordCount & StringTable.GetString8969() & DirectCast(GetAmountTextbox, TextBox).Text.Trim.Replace("'", "''") & StringTable.GetString8970() & Convert.ToString(GetGridView1.Item(colDescription.Name, rowIndex).Value).Replace("'", "''") & StringTable.GetString8971() & GetGridView1.Item(colAmount.Name, rowIndex).Value & StringTable.GetString8972() & GetGridView1.Item(colDebit.Name, rowIndex).Value & StringTable.GetString8973() & GetGridView1.Item(colCredit.Name, rowIndex).Value & StringTable.GetString8974() & GetGridView1.Item(colUnitValue.Name, rowIndex).Value & StringTable.GetString8975() & Convert.ToString(GetGridView1.Item(colNote.Name, rowIndex).Value).Replace("'", "''") & StringTable.GetString8976() & Convert.ToString(GetGridView1.Item(colVoucher.Name, rowIndex).Value).Replace("'", "''") & StringTable.GetString8977() & Convert.ToString(GetGridView1.Item(colDocument.Name, rowIndex).Value).Replace("'", "''") & StringTable.CachedText1460() & lint, False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8978() & SetDateInSaveFormat(GetGridView1.Item(colDate.Name, rowIndex).Value) & StringTable.CachedText1460() & lint, False, True, StringTable.EmptyText())


                Catch ex As Exception
                    MsgBox(Err.Description)
                End Try

            Next
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

        Return success
    End Function



    Private Sub UpdateTotal()
        Try

            Dim lintzsh As Integer = 0
            Dim lintJ As Integer = 0

            For lintzsh = 0 To GetGridView1.RowCount - 1
                lintJ += Val(GetGridView1.Item(colAmount.Name, lintzsh).Value)
            Next
            GetTextBox5.Text = lintJ
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PopulateFieldsFromRow(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Try
            If Not IsNothing(GetGridView1.CurrentRow) Then
                GetTextBox123.Text = GetGridView1.CurrentRow.Cells(colDescription.Name).Value
                GetTextBox9.Text = GetGridView1.CurrentRow.Cells(colAmount.Name).Value

                GetTextBox112.Text = GetGridView1.CurrentRow.Cells(colNote.Name).Value
                GetTextBox102.Text = GetGridView1.CurrentRow.Cells(colVoucher.Name).Value
                GetTextBox8.Text = GetGridView1.CurrentRow.Cells(colDocument.Name).Value
                GetTextBox7.Text = GetGridView1.CurrentRow.Cells(colUnitValue.Name).Value
                EntryDatePicker.Text = GetGridView1.CurrentRow.Cells(colDate.Name).Value
                If GetGridView1.CurrentRow.Cells(colLinkId.Name).Value > 0 Then
                    GetHelpBox12.SetHelpValue(GetGridView1.CurrentRow.Cells(colLinkId.Name).Value)
                Else
                    GetHelpBox12.Text = StringTable.EmptyText()
                End If
                GetLabel92.Text = StringTable.EmptyText()
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub UpdateOptionVisibility(ByVal sender As Object, ByVal e As System.EventArgs)
        GetPanel22.Enabled = GetCheckBox1.Checked
        If Not GetCheckBox1.Checked And _editingExisting Then
            GetCheckBox2.Enabled = True

            GetCheckBox2.Visible = IIf(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8979() & _documentCode & StringTable.GetString1046() & CurrentId, False) > 0, True, False)
        Else
            GetCheckBox2.Visible = False
        End If
    End Sub
End Class
End Namespace
