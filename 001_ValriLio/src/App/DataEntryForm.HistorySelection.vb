Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Public _savedGridWidth As Double
    Dim _lastFocusedBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Private Sub ShowAllRows(sender As Object, e As EventArgs)
        For i As Integer = 0 To GetHistoryGrid().RowCount - 1
            Try
                GetHistoryGrid().Rows(i).Visible = True
            Catch
            End Try
        Next
    End Sub

    Private Sub FinishSelection(sender As Object, e As EventArgs)
        Dim total As Double = 0
        For i As Integer = 0 To GetGrid().RowCount - 1
            If GetGrid()(GetCheckColumn.Name, i).Value Then
                total = total + Val(GetGrid()(GetTextColumn5.Name, i).Value)
            End If
        Next
        If GetTextBox52().Value > 0 And total = 0 Then
            If MsgBox(Localization.StringTable.GetString9013, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                total = GetTextBox52().Value
            End If
        End If
        GetTextBox52().Text = total
        RecalculatePrices()
        Me.EntryPanel.Enabled = True
        GetPanelGrid().Visible = False
        GetTextBox52().Focus()
    End Sub

    Private Sub LoadRecords3()
        Try
            GetGrid().Rows.Clear()
            If GetSourceHelpBox().Text.Trim <> Localization.StringTable.EmptyValue() Then
                Dim rowIndex As Integer = 0
                Dim connection As OleDb.OleDbConnection = Forms.DataHelpers.ConnectionHolder2.connectionString
                Dim ownsConnection As Boolean = False
                Try

                    If Val(GetComboBox5().Text) <> Forms.DataHelpers.RunCounter And Val(GetComboBox5().Text) > 0 Then
                        connection = New OleDb.OleDbConnection(Localization.StringTable.LazyString1955 + Forms.DataHelpers.PreviousBasePath + Localization.StringTable.GetString1043 & Val(GetComboBox5().Text) & Localization.StringTable.LazyString1956 + Forms.StatusFiles.TitleText & Localization.StringTable.ConnectionSuffix)
                        connection.Open()
                        ownsConnection = True
                    End If
                Catch
                End Try
                Dim command As OleDb.OleDbCommand = Nothing
                Dim reader As OleDb.OleDbDataReader = Nothing
                command = New OleDb.OleDbCommand(Localization.StringTable.StringAt7187() & Forms.BalanceTools.Choice91 & Localization.StringTable.StringAt7263() & GetSourceHelpBox().HelpValues(GetSourceHelpBox().HelpValues.Length() - 1) & Localization.StringTable.GetStringSlot2341, connection)
                reader = command.ExecuteReader

                While reader.Read
                    GetGrid().Rows.Add(1)
                    GetGrid().Rows(rowIndex).Cells(Localization.StringTable.Text7020).Value = reader(Localization.StringTable.KeyColumnName)
                    GetGrid().Rows(rowIndex).Cells(Localization.StringTable.Text7019).Value = reader(Localization.StringTable.GetStringSlot2440)
                    GetGrid().Rows(rowIndex).Cells(Localization.StringTable.Text7015).Value = reader(Localization.StringTable.CachedText6064)
                    GetGrid().Rows(rowIndex).Cells(Localization.StringTable.Text7016).Value = reader(Localization.StringTable.GetString3955)
                    GetGrid().Rows(rowIndex).Cells(Localization.StringTable.Text7017).Value = reader(Localization.StringTable.GetStringSlot2462)
                    GetGrid().Rows(rowIndex).Cells(Localization.StringTable.Text7018).Value = reader(Localization.StringTable.GetStringSlot2463)
                    rowIndex += 1
                End While
                reader.Close()
                command.Dispose()
                If ownsConnection = True Then
                    connection.Close()
                End If
            End If
        Catch
        End Try
        GetGrid().Focus()
    End Sub

    Private Sub ToggleExtraVisibility(sender As Object, e As EventArgs)
        GetCheckBox4().Visible = GetCheckBox3().Checked
        If GetCheckBox3().Checked = False Then
            GetCheckBox4().Checked = False
        End If
    End Sub

    Private Sub SetDbPathAndReset(sender As Object, e As EventArgs)
        GetSourceHelpBox().DbSourcePath = Forms.DataHelpers.PreviousBasePath + Localization.StringTable.GetString1043 & Val(GetComboBox5().Text)
        GetSourceHelpBox().Text = Localization.StringTable.EmptyValue
    End Sub

    Private Sub OnSpaceKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            ShowDetailPanel(sender, e)
        End If
    End Sub

    Private Sub ConfigureGridColumns()
        Try
            DataGrid2.Columns.Clear()
            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.LazyString2068, Localization.StringTable.ColumnName1, 80, True, True, True, False, True, False, -1, True)
            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.LocalizedText7676, Localization.StringTable.ColumnName2, 100, True, True, False, False, True, False, -1, True)
            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.LocalizedText7677, Localization.StringTable.GetString9014, 100, True, True, False, False, True, False, -1, True)
            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.LocalizedText7678, Localization.StringTable.Text7072, 100, True, True, False, False, True, False, -1, True)

            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.LocalizedText7679, Localization.StringTable.Text7075, 100, True, True, False, False, True, False, -1, True)

            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.LocalizedText7681, Localization.StringTable.Text6923, 100, True, True, False, False, True, False, -1, True)

            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.LocalizedText7673, Localization.StringTable.GetString3880, 100, False, True, False, False, True, False, -1, True)

            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.LocalizedText7680, Localization.StringTable.GetString5942, 100, False, True, False, False, True, False, -1, True)

            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.CachedText6079, Localization.StringTable.ColumnName9, 100, False, True, False, False, True, False, -1, True)

            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.CachedText6080, Localization.StringTable.ColumnName10, 100, False, True, False, False, True, False, -1, True)

            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.CachedText6081, Localization.StringTable.ColumnName11, 100, False, True, False, False, True, False, -1, True)

            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.LocalizedText7682, Localization.StringTable.ColumnName12, 100, False, True, False, False, True, False, -1, True)

            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.CachedText6084, Localization.StringTable.ColumnName13, 100, True, True, False, False, True, False, -1, True)

            Forms.DataHelpers.AddColumn(DataGrid2, Localization.StringTable.CachedText6110, Localization.StringTable.KeyColumnName, 10, False, True, False, False, True, False, -1, True)

        Catch
        End Try

    End Sub

    Private Sub RefreshGridData(sender As Object, e As EventArgs)
        Dim grid As DataGridView
        If Forms.DataHelpers.PrimaryAccess Then
            grid = GetHistoryGrid()
            Forms.DataHelpers.FillGrid(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.GetString8650 & AltIndex & Localization.StringTable.LazyString1932, grid)
            SetHistoryGrid(grid)
        Else
            If Forms.DataHelpers.SecondaryAccess Or Forms.DataHelpers.TertiaryAccess Then
                grid = GetHistoryGrid()
                Forms.DataHelpers.FillGrid(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.GetString8650 & AltIndex & Localization.StringTable.LazyString1932, grid)
                SetHistoryGrid(grid)
            Else
                grid = GetHistoryGrid()
                Forms.DataHelpers.FillGrid(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.GetString8652 & AltIndex & Localization.StringTable.LazyString1932, grid)
                SetHistoryGrid(grid)
            End If
        End If
        ColorRowsByStatus()
        GetHistoryGrid().Focus()

    End Sub

    Private Sub SaveRecord4(sender As Object, e As EventArgs)
        Try

            RecalculatePrices()
            If CurrentId = 0 Then
                If IsDirty = False Then
                    CurrentId = Forms.DataHelpers.GetNextId(Forms.DataHelpers.ConnectionHolder2.connectionString, _documentCode, -1)
                    Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.GetText3705 & _documentCode & Localization.StringTable.StringAt7341 & CurrentId & Localization.StringTable.GetString1076 & _currentUser & Localization.StringTable.GetString1076 & _viewMode & Localization.StringTable.StringAt7342 & Textbox1.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1129, True, True, Localization.StringTable.GetString1077 & CurrentId)
                    Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.CachedText1268 & _documentCode & Localization.StringTable.StringAt7343 & DatePicker1.SetDateInSaveFormat() & Localization.StringTable.SqlPart01 & _comboIndex & Localization.StringTable.SqlPart02 & RecordId & Localization.StringTable.StringAt7345 & GetTextbox19().Text.Replace("'", "''") & Localization.StringTable.SqlPart03 & GetQuantityTextbox().Text.Replace("'", "''") & Localization.StringTable.GetString1107 & CurrentId, False, True, Localization.StringTable.EmptyValue)
                    IsDirty = True
                End If
            End If

            If GetEntryDate().IsBlankDate(Localization.StringTable.EmptyValue, False) Then
                MsgBox(Localization.StringTable.GetString9015, vbInformation, Localization.StringTable.GetString1067)
                GetEntryDate().Focus()
            ElseIf Not Forms.DateHelper.IsDateInRange(GetEntryDate().Text, Localization.StringTable.GetString1070 & Forms.DataHelpers.RunCounter, Localization.StringTable.GetString1071 & Forms.DataHelpers.RunCounter + 1) Then
                GetEntryDate().Focus()
            ElseIf GetLengthTextbox().Text.Trim = Localization.StringTable.EmptyValue And HideDetails Then
                MsgBox(Localization.StringTable.GetString9016, vbInformation, Localization.StringTable.GetString1067)
                GetLengthTextbox().Focus()
            ElseIf GetReferenceTextbox().Text = Localization.StringTable.EmptyValue Then
                MsgBox(Localization.StringTable.GetString9017, vbInformation, Localization.StringTable.GetString1067)
                GetReferenceTextbox().Focus()
            ElseIf GetBaseValueTextbox().Value = 0 Then
                MsgBox(Localization.StringTable.GetString9018, vbInformation, Localization.StringTable.GetString1067)
                GetBaseValueTextbox().Focus()
            Else
                If IsBrowsing = False Then
                    NextSequence = Forms.DataHelpers.GetNextId(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.SqlPart04, -1)
                    Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.SqlPart05 & NextSequence & Localization.StringTable.GetString1076 & _cycle & Localization.StringTable.GetString1076 & _endMonth & Localization.StringTable.GetString1076 & CurrentId & Localization.StringTable.SqlPart06, True, True, Localization.StringTable.GetString1077 & NextSequence)
                End If

                Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.SqlPart07 & GetEntryDate().SetDateInSaveFormat() & Localization.StringTable.SqlPart08 & GetReferenceTextbox().Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1087 & RecordId & Localization.StringTable.LocalizedText7715 & HelpIndex & Localization.StringTable.SqlPart09 & GetLengthTextbox().Text & Localization.StringTable.SqlPart10 & GetNameTextbox().Text.Trim.Replace("'", "''") & Localization.StringTable.GetString8583 & GetWidthTextbox().Text.Trim & Localization.StringTable.LocalizedText7719 & GetRateTextbox().Value & Localization.StringTable.GetString9019 & GetDiscountTextbox().Text.Trim & Localization.StringTable.GetString9020 & GetTotalTextbox().Text.Trim & Localization.StringTable.SqlPart03 & GetQuantityTextbox().Text.Replace("'", "''") & Localization.StringTable.GetString9021 & GetNoteTextbox().Text.Trim.Replace("'", "''") & Localization.StringTable.GetString9022 & GetTaxTextbox().Text.Trim & Localization.StringTable.GetString9023 & GetBaseValueTextbox().Value & Localization.StringTable.GetString9024 & GetValueTextbox1().Value & Localization.StringTable.SqlPart11 & GetValueTextbox2().Value & Localization.StringTable.SqlPart12 & GetValueTextbox3().Value & Localization.StringTable.GetString9025 & GetValueTextbox4().Value & Localization.StringTable.SqlPart13 & GetValueTextbox5().Value & Localization.StringTable.SqlPart14 & GetValueTextbox6().Value & Localization.StringTable.SqlPart15 & GetBaseValueTextbox().Value + GetValueTextbox4().Value + GetValueTextbox5().Value + GetValueTextbox6().Value & Localization.StringTable.GetString1100 & NextSequence, False, True, Localization.StringTable.EmptyValue)
                FillGridRow2(0, Nothing)
                If IsBrowsing = True Then
                    ResetEntryState(sender, e)
                Else
                    Dim savedLength As String = GetLengthTextbox().Text
                    Dim savedDate As String = GetEntryDate().Text
                    ShowEntryEditor(sender, e)
                    If DataEntry.ImportModule.RecordValues(DataEntry.ImportModule.CategoryKey) = Localization.StringTable.GetString1018 Then
                        GetLengthTextbox().Text = savedLength
                    End If
                    GetEntryDate().Text = savedDate
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)

        End Try

    End Sub

    Private Sub ResetEntryState(sender As Object, e As EventArgs)
        RecalculateTotals()
        NextSequence = 0
        GetFooterPanel().Visible = False
        Me.Panel1.Enabled = True
        DataGrid2.Focus()

    End Sub

    Private Sub ApplyLookupSelection(sender As Object, e As EventArgs)
        Try
            If Not IsNothing(_lastFocusedBox) Then
                Select Case _lastFocusedBox.Name

                    Case GetLengthTextbox.Name
                        Forms.DataHelpers.ShowEditDialog(GetLengthTextbox(), Forms2.MainForm.HelpIds.LengthHelpId, Localization.StringTable.GetString9026, Localization.StringTable.LazyString2009, Me, Nothing)
                        GetLengthTextbox().Focus()

                    Case GetWidthTextbox.Name
                        Forms.DataHelpers.ShowEditDialog(GetWidthTextbox(), Forms2.MainForm.HelpIds.WidthHelpId, Localization.StringTable.GetString9027, Localization.StringTable.CachedString587, Me, Nothing)
                        GetWidthTextbox().Focus()

                    Case GetNameTextbox.Name
                        Forms.DataHelpers.ShowEditDialog(GetNameTextbox(), Forms2.MainForm.HelpIds.NameHelpId, Localization.StringTable.GetString9028, Localization.StringTable.Text7072, Me, Nothing)
                        GetNameTextbox().Focus()
                End Select


            End If
        Catch
        End Try
    End Sub

    Private Sub TrackWidthBoxFocus(sender As Object, e As EventArgs)
        GetLookupButton().Top = GetWidthTextbox().Top
        _lastFocusedBox = GetWidthTextbox()
    End Sub

    Private Sub TrackLengthBoxFocus(sender As Object, e As EventArgs)
        GetLookupButton().Top = GetLengthTextbox().Top
        _lastFocusedBox = GetLengthTextbox()
    End Sub

    Private Sub TrackNameBoxFocus(sender As Object, e As EventArgs)
        GetLookupButton().Top = GetNameTextbox().Top
        _lastFocusedBox = GetNameTextbox()
    End Sub

    Private Sub OnRefreshClick2(sender As Object, e As EventArgs)
        RecalculatePrices()
    End Sub

    Private Sub ApplyLayoutMode(sender As Object, e As EventArgs)
        If GetOkButton2().Text = Localization.StringTable.Text7029 Then
            GetListPanel2().Left = GridPanel.Left
            GetListPanel2().Width = GridPanel.Width
            GetHistoryGrid().Width = GridPanel.Width - 5
            GetOkButton2().Text = Localization.StringTable.GetString9029

        Else
            GetHistoryGrid().Width = _savedGridWidth
            GetListPanel2().Width = _savedGridWidth
            GetListPanel2().Left = Width - GetListPanel2().Width - 5
            GetOkButton2().Text = Localization.StringTable.Text7029
        End If
    End Sub

    Private Sub PopulateTypeItems(sender As Object, e As EventArgs)
        GetItemsCombo().Items.Clear()
        If GetKindCombo().SelectedIndex = 2 Or GetKindCombo().SelectedIndex = 3 Then
            GetItemsCombo().Items.Add(Localization.StringTable.GetString5938)
            GetItemsCombo().Items.Add(Localization.StringTable.GetString5939)
        ElseIf GetKindCombo().SelectedIndex = 7 Then
            GetItemsCombo().Items.Add(Localization.StringTable.ItemText1)
            GetItemsCombo().Items.Add(Localization.StringTable.GetStringSlot2372)
        Else
            GetItemsCombo().Items.Add(Localization.StringTable.ItemText2)
            GetItemsCombo().Items.Add(IIf(GetOptionRadio1().Checked Or GetModeRadio().Checked, Localization.StringTable.DecodedText3103, Localization.StringTable.ItemText3))
        End If

    End Sub

    Private Sub OnKeyDownForwarder(sender As Object, e As KeyEventArgs)
        Forms.DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub


End Class
End Namespace
