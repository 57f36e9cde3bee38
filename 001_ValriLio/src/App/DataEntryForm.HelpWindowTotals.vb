Imports Microsoft.VisualBasic.Strings
Imports System.Windows.Forms
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    Dim MaxValue As Double
    Private Sub SaveRecord3(sender As Object, e As EventArgs)
        Dim previousAmount, balance As Double
        previousAmount = 0
        balance = 0
        Try
            If dateTextBox1.IsBlankDate(StringTable.A(), False) Then
                MsgBox(StringTable.GetString8758(), MsgBoxStyle.Information)
                dateTextBox1.Focus()
            Else
                If AmountBox.Value = 0 Then
                    MsgBox(StringTable.GetString8759(), MsgBoxStyle.Information, StringTable.Kn())
                    AmountBox.Focus()
                Else
                    If AccountCombo.Text.Trim = StringTable.A() Then
                        MsgBox(StringTable.GetString8760() & IIf(SecondTypeRadio.Checked, StringTable.LazyString2053(), StringTable.CachedString527()) & StringTable.GetStringSlot2593(), MsgBoxStyle.Information, StringTable.Kn())
                        AccountCombo.Focus()
                    Else
                        If AccountHelpBox.Text.Trim = StringTable.A() Then
                            MsgBox(StringTable.GetString8760() & IIf(SecondTypeRadio.Checked, StringTable.GetString8761(), StringTable.GetString8762()) & StringTable.GetStringSlot2593(), MsgBoxStyle.Information, StringTable.Kn())
                            AccountHelpBox.Focus()
                        Else
                            If Not IsEditing Then
                                CurrentId2 = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7543(), -1)
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8763() & CurrentId2 & StringTable.GetString1076() & ParentId & StringTable.GetString1076() & CurrentId & StringTable.bT(), True, True, StringTable.GetString1077() & CurrentId2)
                            Else
                                Dim reader As System.Data.OleDb.OleDbDataReader = Nothing
                                Try
                                    Dim command As New System.Data.OleDb.OleDbCommand(StringTable.GetString8764() & CurrentId2, DataHelpers.ConnectionHolder2.connectionString)
                                    reader = command.ExecuteReader
                                    reader.Read()
                                    If reader.HasRows Then
                                        previousAmount = reader(StringTable.CachedString732())
                                        If reader(StringTable.LocalizedText7592()).ToString.Trim = StringTable.A() Then
                                            balance = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8765() & IIf(reader(StringTable.StringAt6497()) = 1, StringTable.Sb(), StringTable.GetString8744()) & StringTable.GetString1046() & reader(StringTable.CachedText1317()), False) + previousAmount
                                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & IIf(reader(StringTable.StringAt6497()) = 1, StringTable.Sb(), StringTable.GetString8744()) & StringTable.GetString8766() & IIf(balance <= 0, StringTable.CachedText1208(), IIf(balance > 0, StringTable.CachedText1210(), StringTable.GetString1102())) & StringTable.LazyString1967() & balance & StringTable.GetString1046() & reader(StringTable.CachedText1317()), False, True, StringTable.A())
                                        End If
                                    End If
                                    Dim connection As System.Data.OleDb.OleDbConnection = Nothing
                                    DataHelpers.ExecuteNonQuery(command, reader, connection)
                                Catch
                                    Throw
                                Finally
                                    If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
                                End Try
                            End If
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7547() & GetQuantityTextbox.Text.Replace("'", "''") & StringTable.GetString1090() & DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.agpu, StringTable.GetString8767() & RecordId, True) & StringTable.GetString1094() & StringTable.GetString8768() & IIf(OptionRadio1.Checked, OptionRadio1.Text, IIf(OptionRadio2.Checked, OptionRadio2.Text, OptionRadio3.Text)) & StringTable.GetString1094() & StringTable.GetString8769() & IIf(OptionRadio1.Checked, 1, IIf(OptionRadio2.Checked, 2, 3)) & StringTable.GetString1076() & StringTable.GetString8770() & dateTextBox1.SetDateInSaveFormat & StringTable.GetString8771() & AmountBox.Value & StringTable.GetString1076() & StringTable.GetString1097() & NarrationTextbox.Text.Trim.Replace("'", "''") & StringTable.GetString1059() & StringTable.GetString1100() & CurrentId2, True, True, StringTable.A())
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8772() & IIf(SecondTypeRadio.Checked, 2, 1) & StringTable.GetString1100() & CurrentId2, False, True, StringTable.A())
                            If AccountCombo.Text.Length > 100 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8773() & Val(Mid(AccountCombo.Text, 103).Trim) & StringTable.GetString1100() & CurrentId2, False, True, StringTable.A())
                            Else
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8774() & CurrentId2, False, True, StringTable.A())
                            End If
                            If AccountHelpBox.Text.Trim.Length > 0 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8775() & AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1) & StringTable.GetString1100() & CurrentId2, False, True, StringTable.A())
                                If FirstTypeRadio.Checked Then
                                    balance = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8776() & AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1), False)
                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1966() & IIf(AmountBox.Value >= balance, StringTable.CachedText1208(), IIf(AmountBox.Value > 0, StringTable.CachedText1210(), StringTable.GetString1102())) & StringTable.LazyString1967() & Math.Max(IIf(AmountBox.Value >= balance, 0, balance - AmountBox.Value), 0) & StringTable.GetString1046() & AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1), False, True, StringTable.A())
                                ElseIf SecondTypeRadio.Checked Then
                                    balance = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8777() & AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1), False)
                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8778() & IIf(AmountBox.Value >= balance, StringTable.CachedText1208(), IIf(AmountBox.Value > 0, StringTable.CachedText1210(), StringTable.GetString1102())) & StringTable.LazyString1967() & Math.Max(IIf(AmountBox.Value >= balance, 0, balance - AmountBox.Value), 0) & StringTable.GetString1046() & AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1), False, True, StringTable.A())
                                End If
                            Else
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8779() & CurrentId2, False, True, StringTable.A())
                            End If
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8780() & CurrentId2, False, True, StringTable.A())
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Buf() & Textbox1.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7552() & DatePicker1.Text & StringTable.GetString1107() & CurrentId2, False, True, StringTable.A())
                            FillGridRow(0, Nothing)
                            RecalculateTotals2()
                            ResetEditMode(sender, e)
                        End If
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub ResetEditMode(sender As Object, e As EventArgs)
        SaveEntryButton.Enabled = False
        NewButton.Enabled = True
        DataGridView1.Focus()
    End Sub

    Private Sub OnCellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
        LoadCurrentRow()
    End Sub

    Private Sub OnGridEnterKey(sender As Object, e As KeyEventArgs)
        If DataGridView1.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If EditButton.Enabled Then
                    e.Handled = True
                    BeginEdit(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub LoadCurrentRow()
        CurrentId2 = Me.DataGridView1.CurrentRow.Cells(IdColumn.Name).Value
        dateTextBox1.Text = Me.DataGridView1.CurrentRow.Cells(DateColumn.Name).Value
        AmountBox.Text = Me.DataGridView1.CurrentRow.Cells(AmountColumn.Name).Value
        NarrationTextbox.Text = Me.DataGridView1.CurrentRow.Cells(NarrationColumn.Name).Value
        Select Case Me.DataGridView1.CurrentRow.Cells(ModeColumn.Name).Value
            Case 1 : OptionRadio1.Checked = True
            Case 2 : OptionRadio2.Checked = True
            Case Else : OptionRadio3.Checked = True
        End Select
        Dim previousConnection As System.Data.OleDb.OleDbConnection = Nothing
        Try
            AccountHelpBox.Text = StringTable.A()
            Dim connection As System.Data.OleDb.OleDbConnection = DataHelpers.ConnectionHolder2.connectionString
            Dim period As Integer = 0
            If GetComboBox4.Text.Trim <> StringTable.A() Then
                If Val(GetComboBox4.Text) <> DataHelpers.currentPeriod Then
                    connection = New System.Data.OleDb.OleDbConnection(StringTable.LazyString1955() & DataHelpers.PreviousBasePath & StringTable.GetString1043() & Val(GetComboBox4.Text) & StringTable.LazyString1956() & StatusFiles.TitleText & StringTable.Sc())
                    connection.Open()
                    previousConnection = connection
                End If
            End If
            Dim command As New System.Data.OleDb.OleDbCommand(StringTable.GetString8781() & CurrentId2, connection)
            Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader
            reader.Read()
            If reader.HasRows Then
                FirstTypeRadio.Checked = IIf(reader(0) <> 2, True, False)
                SecondTypeRadio.Checked = IIf(reader(0) = 2, True, False)
                For index As Integer = 0 To AccountCombo.Items.Count - 1
                    If Mid(AccountCombo.Items.Item(index), 103).Trim = reader(1).ToString Then
                        AccountCombo.SelectedIndex = index
                        Exit For
                    End If
                Next
                Try
                    period = DataHelpers.currentPeriod
                    If Val(reader(StringTable.LocalizedText7592()).ToString) > 0 Then period = Val(reader(StringTable.LocalizedText7592()).ToString)
                    AccountHelpBox.DbSourcePath = DataHelpers.PreviousBasePath & StringTable.GetString1043() & period
                Catch
                End Try
                AccountHelpBox.SetHelpValue(reader(2))
                If period = DataHelpers.currentPeriod Or ((Not period = DataHelpers.currentPeriod) And AccountHelpBox.Text.Trim = StringTable.A()) Then EditButton.Enabled = True Else EditButton.Enabled = False
            Else
                AccountHelpBox.Text = StringTable.A()
                FirstTypeRadio.Checked = True
                AccountCombo.SelectedIndex = -1
            End If
            Dim closingConnection As System.Data.OleDb.OleDbConnection = Nothing
            DataHelpers.ExecuteNonQuery(command, reader, closingConnection)
            If GetComboBox4.Text.Trim <> StringTable.A() Then
                If Val(GetComboBox4.Text) <> DataHelpers.currentPeriod Then connection.Close()
            End If
        Catch
        Finally
            If previousConnection IsNot Nothing Then previousConnection.Close()
        End Try
    End Sub

    Private Sub SwitchSourceTable(sender As Object, e As EventArgs)
        If FirstTypeRadio.Checked Then
            AccountButton.Text = StringTable.CachedString634()
            AccountCaptionLabel.Text = StringTable.StringAt6656()
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8782() & BalanceTools.Choice27 & StringTable.LazyString1934(), AccountCombo, New Integer() {100, 5}, False)
            AccountHelpBox.DbTableName = StringTable.Sb()
        Else
            AccountButton.Text = StringTable.LazyString2100()
            AccountCaptionLabel.Text = StringTable.GetString8783()
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8782() & BalanceTools.Choice28 & StringTable.LazyString1934(), AccountCombo, New Integer() {100, 5}, False)
            AccountHelpBox.DbTableName = StringTable.GetString8744()
        End If
        AccountHelpBox.Text = StringTable.A()
        AccountCombo.Items.Insert(0, StringTable.A())
        AccountHelpBox.DbGridHeadText(0) = AccountCaptionLabel.Text
    End Sub

    Private Sub RecordKeyStroke(sender As Object, e As KeyEventArgs)
        DataHelpers.ExecuteNonQuery(sender, e.KeyCode)
    End Sub

    Private Sub SetCondition(sender As Object, e As EventArgs)
        AccountHelpBox.DbCondition = StringTable.GetString8608() & RecordId
        If CurrentMode = ModeSummary Then
            AccountHelpBox.DbCondition += StringTable.GetString8784() & BalanceTools.Choice01
        Else
            AccountHelpBox.DbCondition += StringTable.GetString8784() & BalanceTools.Choice02
        End If
        If AccountCombo.Text.Length > 100 Then
            AccountHelpBox.DbCondition += StringTable.GetString8785() & Val(Mid(AccountCombo.Text, 103).Trim)
        End If
    End Sub

    Private Sub ShowHelpWindow(sender As Object, e As EventArgs)
        Forms2.MainForm.Bm.adpf = False
        Forms2.MainForm.Bm.adpg = True
        Forms2.MainForm.Bm.adpi = IIf(CurrentMode = ModeSummary Or CurrentMode = CategoryTransfer, BalanceTools.Choice29, BalanceTools.Choice38)
        Forms2.MainForm.Bm.Show()
    End Sub

    Private Sub OnFirstOptionChecked(sender As Object, e As EventArgs)
        If GetRadioButton4.Checked Then GetRadioButton5.Checked = False
        RecalculatePrices()
    End Sub

    Private Sub OnSecondOptionChecked(sender As Object, e As EventArgs)
        If GetRadioButton5.Checked Then GetRadioButton4.Checked = False
        RecalculatePrices()
    End Sub

    Private Sub OnOptionChangedRefresh(sender As Object, e As EventArgs)
        RecalculatePrices()
    End Sub

    Private Sub RecordKeyPress(sender As Object, e As KeyEventArgs)
        DataHelpers.ExecuteNonQuery(sender, e.KeyCode)
    End Sub

    Private Sub ShowTotalPanel(sender As Object, e As EventArgs)
        Dim index As Integer = 0
        MaxValue = 0
        For index = 0 To Me.DataGrid2.RowCount - 1
            If Me.DataGrid2.Item(LimitColumn.Name, index).Value > MaxValue Then MaxValue = Me.DataGrid2.Item(LimitColumn.Name, index).Value
        Next
        GetLabel14.Text = StringTable.GetString8786() & MaxValue & StringTable.StringAt7184()
        OnAutoFillToggled(sender, e)
        Me.Panel1.Enabled = False
        GetPanel3.Visible = True
        GetPanel3.BringToFront()
        GetHelpBox05.Focus()
    End Sub

    Private Sub UpdateTotalAndHide(sender As Object, e As EventArgs)
        GetTextBox08.Text = GetTextBox07.Value + GetTextBox06.Value + GetTextBox05.Value + GetTextBox04.Value + GetTextBox03.Value
        GetCountTextbox.Text = GetTextBox08.Text
        Me.Panel1.Enabled = True
        GetPanel3.Visible = False
        Me.StylishButton2.Focus()
    End Sub
End Class
End Namespace
