Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm4
    Inherits Form

    Friend WithEvents custGroupButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents custGroupBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

#Region "Internal Sub"

    Private Sub OnFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        App.Forms2.MainForm.Instance.SidePanel.Visible = True
        If IsEditMode Then
            App.Forms2.MainForm.Instance.MainMenuItem.ShowDropDown()
            App.Forms2.MainForm.Instance.PrimaryMenuItem.ShowDropDown()
            App.Forms2.MainForm.Instance.PrimaryEntryItem.Select()
        Else
            App.Forms2.MainForm.Instance.MainMenuItem.ShowDropDown()
            App.Forms2.MainForm.Instance.SecondaryMenuItem.ShowDropDown()
            App.Forms2.MainForm.Instance.SecondaryEntryItem.Select()
        End If
    End Sub

    Private Sub OnKeyDownShortcuts(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            If GetItemsPanel.Visible Then
                OnAddClicked(sender, e)
            ElseIf GetPanel1.Visible Then
                OpenInfoDialog(sender, e)
            ElseIf RecordNavigator.Enabled Then
                If GetButton1.Enabled Then AddRecord(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If GetItemsPanel.Visible Then
                OnEditClicked(sender, e)
            ElseIf GetPanel1.Visible Then
                OpenDetailDialog(sender, e)
            ElseIf RecordNavigator.Enabled Then
                If MainGrid.Rows.Count > 0 And GetButton2.Enabled Then EditRecord(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If RecordNavigator.Enabled Then
                If MainGrid.Rows.Count > 0 And GetButton3.Enabled Then DeleteRecord(sender, e)
            ElseIf EntryPanel.Visible Then
                If GetGrid2.Rows.Count > 0 And GetSaveButton.Enabled Then OnDeleteClick(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F8 Then
            If RecordNavigator.Enabled Then
                If MainGrid.Rows.Count > 0 And PreviewButton.Enabled Then PreviewButton.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If RecordNavigator.Enabled Then
                If RecordNavigator.Enabled Then ReloadButton.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            e.Handled = True
            OnSaveClicked(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True
            HandleBackClick(sender, e)
        End If
    End Sub

    'Fill Controls from Tables
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            App.Forms2.MainForm.Instance.TitleLabel.Text = CaptionLabel.Text
            _baseQuery = StringTable.GetString14476()
            _currentInvoiceNo = StringTable.Text19334()
            RecordNavigator.DBPasswd = StatusFiles.TitleText

            RecordNavigator.DbTableName = StringTable.Text19335()
            RecordNavigator.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            GetPanel2.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()

            DataHelpers.FillCombo(PartyComboBox)
            DataHelpers.FillCombo(TypeComboBox)

            GetNoteHelpTextBox.DbSourcePath = DataHelpers.CurrentPath
            GetNoteHelpTextBox.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice29 & StringTable.StringAt7196()

            GetHelpTextBox.DbSourcePath = DataHelpers.CurrentPath
            GetHelpTextBox.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice38 & StringTable.StringAt7196()

            GetHelpBox1.DbSourcePath = DataHelpers.CurrentPath
            GetHelpBox1.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice29 & StringTable.StringAt7196()

            GetPanel1.DbSourceFile = DataHelpers.BasePath & StringTable.StringAt7164()

            GetNotesHelpBox.DbSourcePath = DataHelpers.CurrentPath

            GetRemarkHelpBox.DbSourcePath = DataHelpers.CurrentPath
            GetRemarkHelpBox.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice50

            GetItemsPanel.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()

            ScreenScaler.ScaleGridColumns(GetGridView, -1)
            ScreenScaler.ScaleGridColumns(MainGrid, -1)
            ScreenScaler.ScaleGridColumns(GetGrid2, -1)
            ScreenScaler.ScaleGridColumns(GetGrid1, -1)

            DataHelpers.FillGrid(DataHelpers.ConnectionHolder.connectionString, StringTable.Text19336(), GetGrid1)

            RunSearch()
            GetComboBox2.SelectedIndex = 0
            GetComboBox1.SelectedIndex = 0
            TypeComboBox.SelectedIndex = 0
            GetCategoryComboBox.SelectedIndex = 0

            mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(MainGrid)

            GetContentPanel.Visible = IIf(RecordLoader.RowValues(RecordLoader.ColumnTen) = StringTable.GetString1018(), True, False)
            GetToolPanel.Visible = IIf(RecordLoader.RowValues(RecordLoader.ColumnTen) <> StringTable.GetString1018(), True, False)

            MyBase.Show()
            MainGrid.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try

    End Sub

    Private Function ValidateInput() As Boolean
        ValidateInput = False
        If EntryDate.IsBlankDate(StringTable.EmptyText(), False) Then
            MsgBox(StringTable.GetString1069(), MsgBoxStyle.Information, StringTable.GetString1067())
            EntryDate.Focus()
            Exit Function
        ElseIf InvoiceNoTextBox.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.StringAt7306(), MsgBoxStyle.Critical)
            InvoiceNoTextBox.Focus()
            Exit Function
        ElseIf GetFirstTextBox.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.Text19337(), MsgBoxStyle.Information, StringTable.GetString1067())
            GetFirstTextBox.Focus()
            Exit Function
        ElseIf GetSecondTextBox.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.Text19338(), MsgBoxStyle.Information, StringTable.GetString1067())
            GetSecondTextBox.Focus()
            Exit Function
        ElseIf ModeComboBox.SelectedIndex <= 0 Then
            MsgBox(StringTable.StringAt7311(), MsgBoxStyle.Information, StringTable.GetString1067())
            ModeComboBox.Focus()
            Exit Function

        ElseIf PartyComboBox.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.StringAt7312(), MsgBoxStyle.Information, StringTable.GetString1067())
            PartyComboBox.Focus()
            Exit Function

        ElseIf GetMyTextBox8.Value() <= 0 And EntryPanel.Enabled And GetToolPanel.Visible Then
            MsgBox(StringTable.StringAt7314(), MsgBoxStyle.Information, StringTable.GetString1067())
            GetMyTextBox8.Focus()
            Exit Function

        ElseIf GetCommentTextBox.Value() <= 0 And EntryPanel.Enabled And GetContentPanel.Visible Then
            MsgBox(StringTable.StringAt7314(), MsgBoxStyle.Information, StringTable.GetString1067())
            GetCommentTextBox.Focus()
            Exit Function
        End If


        If DataHelpers.currentPeriod = 2017 Then
            If Not DateHelper.IsDateInRange(EntryDate.Text, StringTable.StringAt7317() & DataHelpers.currentPeriod, StringTable.GetString1071() & DataHelpers.currentPeriod + 1) Then
                EntryDate.Focus()
                Exit Function
            End If
        Else
            If Not DateHelper.IsDateInRange(EntryDate.Text, StringTable.GetString1070() & DataHelpers.currentPeriod, StringTable.GetString1071() & DataHelpers.currentPeriod + 1) Then
                EntryDate.Focus()
                Exit Function
            End If
        End If

        If Not _isDirty Then
            If ModeComboBox.SelectedIndex = 1 And DataHelpers.SettingsStore(DataHelpers.PartyKey) <> PartyComboBox.Text Then
                If MsgBox(StringTable.Text19339(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ModeComboBox.SelectedIndex = 2
                    ValidateInput = True
                End If

            ElseIf ModeComboBox.SelectedIndex = 2 And DataHelpers.SettingsStore(DataHelpers.PartyKey) = PartyComboBox.Text Then
                If MsgBox(StringTable.Text19340(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ModeComboBox.SelectedIndex = 1
                    ValidateInput = True
                End If

            End If
        End If

        ValidateInput = IIf(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19341() & LinkedRecordId & StringTable.Text19342() & InvoiceNoTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString1059() & IIf(_isDirty, StringTable.StringAt7324() & RowCount, StringTable.EmptyText()), True) > 0, False, True)

        If Not ValidateInput Then
            If MsgBox(StringTable.Text19343(), MsgBoxStyle.YesNo, StringTable.GetString1067()) = MsgBoxResult.Yes Then
                InvoiceNoTextBox.Text = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19344(), True)) + 1
                ValidateInput = True
            Else
                InvoiceNoTextBox.Focus()
            End If
        End If
    End Function

    Private Function SaveRecord() As Boolean
        Try
            If ValidateInput() Then
                If Not _isDirty Then
                    RowCount = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19335(), -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19345() & RowCount & StringTable.StringEntry10977(), True, True, StringTable.EmptyText())
                End If
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19346() & VoucherDate.SetDateInSaveFormat() & StringTable.Text19347() & VoucherNoTextBox.Text.Trim.Replace("'", "''") & StringTable.Text19348() & EntryDate.SetDateInSaveFormat() & StringTable.Text19349() & InvoiceNoTextBox.Text.Trim.Replace("'", "''") &
                                  StringTable.Text19350() & LinkedRecordId & StringTable.Text19351() & OwnerId & StringTable.Text19352() & GetDateField.SetDateInSaveFormat() & StringTable.StringAt7359() & GetOwnerTextBox.Value() & StringTable.Text19353() & GetFirstTextBox.Text.Replace("'", "''") &
                                  StringTable.StringAt7368() & AccountTextBox.Text.Replace("'", "''") & StringTable.Text19354() & BranchTextBox.Text.Replace("'", "''") & StringTable.Text19355() & GetSecondTextBox.Text.Replace("'", "''") & StringTable.Text19356() & ItemTextBox.Text.Replace("'", "''") & StringTable.Text19357() & PartyComboBox.Text &
                                  StringTable.StringEntry10839() & ModeComboBox.SelectedIndex & StringTable.QueryPart1() & ModeComboBox.Text & StringTable.Text19358() & GetMyTextBox2.Text.Replace("'", "''") & StringTable.Text19359() & GetMyTextBox1.Text.Replace("'", "''") &
                                  StringTable.Text19360() & GetDate1.SetDateInSaveFormat() & StringTable.Text19361() & GetMyTextBox3.Text.Trim.Replace("'", "''") & StringTable.StringAt7351() & RateTypeComboBox.SelectedIndex & StringTable.Text19362() & InterestTextBox.Value() &
                                  StringTable.QueryPart2() & NarrationTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString1107() & RowCount, True, True, StringTable.EmptyText())
                If GetContentPanel.Visible Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19363() & GetCommentTextBox.Value() & StringTable.QueryPart3() & GetCountTextBox.Value() & StringTable.Text19364() & GetSearchTextBox.Value() &
                                     StringTable.GetString1092() & GetReasonTextBox.Value() & StringTable.GetString1100() & RowCount, True, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19365() & RowCount, True, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19366() & (GetReasonTextBox.Value() - InterestRate) & StringTable.GetString1100() & RowCount, False, True, StringTable.EmptyText())
                Else
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19367() & GetMyTextBox8.Value() & StringTable.QueryPart4() & GetMyTextBox9.Value() & StringTable.QueryPart5() & GrossAmountTextBox.Value() &
                                     StringTable.QueryPart6() & DiscountTextBox.Value() & StringTable.QueryPart7() & TaxTextBox.Value() & StringTable.QueryPart8() & FreightTextBox.Value() &
                                     StringTable.Text19368() & GetUnitTextBox.Value() & StringTable.Text19369() & GetPriceTextBox.Value() & StringTable.Text19370() & GetQuantityTextBox.Value() & StringTable.Text19371() & GetNameTextBox.Value() &
                                     StringTable.Text19372() & GetBatchTextBox.Value() & StringTable.Text19373() & GetLotTextBox.Value() & StringTable.Text19374() & GetReferenceTextBox.Value() & StringTable.Text19375() & GetMyTextBox6.Value() &
                                     StringTable.Text19364() & GetMyTextBox5.Value() & StringTable.Text19376() & GetWeightTextBox.Value() & StringTable.Text19377() & GetMyTextBox4.Value() & StringTable.Text19378() & TaxTypeComboBox.SelectedIndex &
                                     StringTable.StringAt7364() & TaxRateTextBox.Value() & StringTable.GetString1092() & NetAmountTextBox.Value() & StringTable.Text19379() & GetRemarkTextBox.Value() & StringTable.Text19380() & GetSupplierTextBox.Value() &
                                     StringTable.Text19381() & GetDescriptionTextBox.Value() & StringTable.Text19382() & GetMyTextBox7.Value() & StringTable.Text19383() & GetCodeTextBox.Value() &
                                     StringTable.GetString1100() & RowCount, True, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19366() & (NetAmountTextBox.Value() - InterestRate) & StringTable.GetString1100() & RowCount, False, True, StringTable.EmptyText())
                End If

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19384() & GetNameTextBox2.Text.Trim.Replace("'", "''") & StringTable.GetString1107() & RowCount, False, True, StringTable.EmptyText())

                Dim vrItemLineId As Integer = 0
                If GetNotesHelpBox.Text.Trim <> StringTable.EmptyText() Then
                    vrItemLineId = GetNotesHelpBox.HelpValues(GetNotesHelpBox.HelpValues.Length - 1)
                End If
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19385() & vrItemLineId & StringTable.Text19386() & SortOrder & StringTable.Text19387() & GetCodeTextBox2.Value() & StringTable.Text19388() & GetAmountTextBox.Value() &
                                  StringTable.Text19389() & GetQuantityTextBox2.Value() & StringTable.GetString1100() & RowCount, False, True, StringTable.EmptyText())

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14480() & GetTextbox54.Text.Trim.Replace("'", "''") & StringTable.GetString14482() & Capacity & StringTable.GetString14483() & ItemCount & StringTable.Text19390() & custGroupBox.Text.Trim.Replace("'", "''") & StringTable.Text19391() &
                                  IIf(GetComboBox27.SelectedIndex = 1, StringTable.CachedString700(), StringTable.CachedText1437()) & StringTable.CachedText1460() & RowCount, False, True, StringTable.EmptyText())

                Return True
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
        End Try
        Return False
    End Function

    Private Sub OnSaveClicked(sender As Object, e As EventArgs)
        Try
            Dim vradd1 As Boolean = _isDirty

            If SaveRecord() Then
                SaveEntries()

                SavedDateText = EntryDate.Text
                _isDirty = vradd1

                LoadGridRow(0, Nothing)
                UpdateTotals()

                If _isDirty Then
                    RefreshButtonStates()
                    ResetFormState()
                Else
                    AddRecord(sender, e)

                    VoucherDate.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
        End Try
    End Sub

#End Region


End Class
End Namespace
