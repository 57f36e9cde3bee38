Imports Localization
Imports App.Forms
Imports DataEntry

Namespace App
Partial Public Class DataEntryForm
  Inherits System.Windows.Forms.Form

  Private Sub SaveRecord5(sender As Object, e As EventArgs)
    Dim adjustState As Integer = 0
    Dim unitText As String = StringTable.EmptyText()
    Try
      _comboIndex = LookupHelpBox.HelpValues(LookupHelpBox.HelpValues.Length - 1)
    Catch
    End Try
    If GroupHelpBox.Text.Trim <> StringTable.EmptyText() Then
      HelpIndex = GroupHelpBox.HelpValues(GroupHelpBox.HelpValues.Length - 1)
    Else
      HelpIndex = 0
    End If
    Try
      Call RecalculatePrices()
      If CurrentId = 0 Then
        If Not IsDirty Then
          CurrentId = DataHelpers.NextId(DataHelpers.ConnectionHolder2.connectionString, _documentCode, -1)
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3705() & _documentCode & StringTable.StringAt7341() & CurrentId & StringTable.GetString1076() &
                                          _currentUser & StringTable.GetString1076() & _viewMode & StringTable.StringAt7342() & Textbox1.Text.Trim.Replace("'", "''") & StringTable.GetString1129(), True, True, StringTable.GetString1077() & CurrentId)
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _documentCode & StringTable.StringAt7343() & DatePicker1.SetDateInSaveFormat() & StringTable.QueryPart01() &
                                          _comboIndex & StringTable.QueryPart02() & RecordId & StringTable.StringAt7345() & LookupHelpBox.Text.Replace("'", "''") & StringTable.QueryPart03() & GetQuantityTextbox.Text.Replace("'", "''") & StringTable.GetString1107() & CurrentId, False, True, StringTable.EmptyText())
          Try
            Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _documentCode & StringTable.LocalizedText7688() &
                                            LookupHelpBox.HelpValues(LookupHelpBox.HelpValues.Length - 2) & StringTable.GetString1046() & CurrentId, False, True, StringTable.EmptyText())
          Catch
          End Try
          IsDirty = True
        End If
      End If

      If HelpBox.Text.Trim = StringTable.EmptyText() And HideDetails Then
        MsgBox(StringTable.LocalizedText7689(), MsgBoxStyle.Information)
        HelpBox.Focus()
      ElseIf GetAmountTextbox.Text.Trim = StringTable.EmptyText() And GetAmountTextbox.Visible Then
        MsgBox(StringTable.LocalizedText7690(), MsgBoxStyle.Information)
        GetAmountTextbox.Focus()
      ElseIf Textbox8.Value() = 0 Then
        MsgBox(StringTable.LocalizedText7691(), MsgBoxStyle.Information, StringTable.GetString1067())
        Textbox8.Focus()
      ElseIf RateValueBox.Value() = 0 And GetRadioButton5.Checked Then
        MsgBox(StringTable.LocalizedText7692(), MsgBoxStyle.Information, StringTable.GetString1067())
        RateValueBox.Focus()
      ElseIf Textbox9.Value() = 0 And GetRadioButton4.Checked And Not GetConfirmCheckBox.Checked Then
        MsgBox(StringTable.LocalizedText7693(), MsgBoxStyle.Information, StringTable.GetString1067())
        Textbox9.Focus()
      Else
        Try
          If Not _hasDefaultSelection Then
            _recordCount = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7694() & UnitValueBox.Value() & StringTable.GetString3820(), False)
            If _recordCount = 0 Then
              If MsgBox(StringTable.GetString1059() & GetAmountTextbox.Text & StringTable.LocalizedText7695() & StringTable.LocalizedText7696() & GetAmountTextbox.Text & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.GetString1067()) = MsgBoxResult.Yes Then
                Call OpenLookupWindow(sender, e)
                Forms2.MainForm.LookupForm.AmountTextbox.Text = GetAmountTextbox.Text
                Forms2.MainForm.LookupForm.UnitTextbox.Text = UnitValueBox.Text
              Else
                UnitValueBox.Focus()
              End If
              Exit Sub
            End If
            GetAmountTextbox.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7697() & _recordCount, False)
            UnitValueBox.Focus()
          End If
        Catch ex As Exception
        End Try

        Try
          If CurrentMode = ModeSummary Then
            Dim requiredCount As Integer = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7698() & _recordCount, False)
            If requiredCount > 0 Then
              Dim currentCount As Integer = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7699() & _recordCount, False)
              If currentCount + _editValue - Textbox8.Value() < requiredCount Then MsgBox(StringTable.LocalizedText7700() & currentCount & StringTable.LocalizedText7701() & requiredCount, MsgBoxStyle.Information)
            End If
          End If
        Catch
        End Try

        Try
          If Not HideDetails And ImportModule.RecordValues(ImportModule.Setting01) = StringTable.GetString1018() Then
            If _isApproved Then
              If GetKeywordBox.Text.Trim = StringTable.EmptyText() Then
                If MsgBox(ImportModule.RecordValues(ImportModule.Setting02) & StringTable.LocalizedText7702() & StringTable.CachedText1528() & StringTable.LocalizedText7703(), MsgBoxStyle.YesNo Or MsgBoxStyle.Information) <> MsgBoxResult.Yes Then
                  GetKeywordBox.Focus()
                  Exit Sub
                End If
              ElseIf SelectedAmount + _originalValue < Textbox8.Value() Then
                MsgBox(StringTable.LocalizedText7704(), MsgBoxStyle.Information)
                Textbox8.Focus()
                Exit Sub
              End If
            Else
              If GetRemarksBox.Text.Trim <> StringTable.EmptyText() Then
                If Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7705() & _recordCount & StringTable.LocalizedText7706() & GetRemarksBox.Text.Trim.Replace("'", "''") & StringTable.GetString1059() &
                                             IIf(IsBrowsing, StringTable.StringAt7324() & NextSequence, StringTable.EmptyText()), True)) > 0 Then
                  If MsgBox(StringTable.GetString1059() & GetRemarksBox.Text & StringTable.GetText3657() & ImportModule.RecordValues(ImportModule.Setting02) & StringTable.LocalizedText7707() & StringTable.CachedText1528() & StringTable.CachedText1528() &
                            StringTable.LocalizedText7708() & ImportModule.RecordValues(ImportModule.Setting02) & StringTable.CachedText1490(), MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                    GetRemarksBox.Focus()
                    Exit Sub
                  End If
                End If
              End If
            End If
          End If
        Catch
        End Try

        If HideDetails And _endMonth = BalanceTools.Choice10 Then
          Dim shortageText As String = StringTable.EmptyText()
          Dim limits(10) As Double
          Try
            If IsBrowsing Then
              DataHelpers.ConnectionHolder2.command = New OleDb.OleDbCommand(StringTable.LocalizedText7709() & NextSequence, DataHelpers.ConnectionHolder2.connectionString)
              DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
              DataHelpers.ConnectionHolder2.reader.Read()
              If DataHelpers.ConnectionHolder2.reader.HasRows Then
                limits = New Double() {0, DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7291()), DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7292()),
                                       DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7293()), DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7294()),
                                       DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7295()), DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7296()),
                                       DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7297()), DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7298()),
                                       DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7299()), DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7300())}
              End If
              Call DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
            End If
          Catch
            Call DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
          End Try
          If Val(GetCaption29.Text) + limits(1) - GetEntry15.Value() < 0 Then
            shortageText &= StringTable.LocalizedText7710() & GetCaption18.Text & StringTable.LocalizedText7711() & GetCaption29.Text & StringTable.LocalizedText7712() & GetEntry15.Value() & StringTable.CachedText1528()
          End If
          If Val(GetCaption28.Text) + limits(2) - GetEntry14.Value() < 0 Then
            shortageText &= StringTable.LocalizedText7710() & GetCaption17.Text & StringTable.LocalizedText7711() & GetCaption28.Text & StringTable.LocalizedText7712() & GetEntry14.Value() & StringTable.CachedText1528()
          End If
          If Val(GetCaption27.Text) + limits(3) - GetEntry13.Value() < 0 Then
            shortageText &= StringTable.LocalizedText7710() & GetCaption16.Text & StringTable.LocalizedText7711() & GetCaption27.Text & StringTable.LocalizedText7712() & GetEntry13.Value() & StringTable.CachedText1528()
          End If
          If Val(GetCaption26.Text) + limits(4) - GetEntry12.Value() < 0 Then
            shortageText &= StringTable.LocalizedText7710() & GetCaption15.Text & StringTable.LocalizedText7711() & GetCaption26.Text & StringTable.LocalizedText7712() & GetEntry12.Value() & StringTable.CachedText1528()
          End If
          If Val(GetCaption25.Text) + limits(5) - GetEntry11.Value() < 0 Then
            shortageText &= StringTable.LocalizedText7710() & GetCaption14.Text & StringTable.LocalizedText7711() & GetCaption25.Text & StringTable.LocalizedText7712() & GetEntry11.Value() & StringTable.CachedText1528()
          End If
          If Val(GetCaption24.Text) + limits(6) - GetEntry10.Value() < 0 Then
            shortageText &= StringTable.LocalizedText7710() & GetCaption13.Text & StringTable.LocalizedText7711() & GetCaption24.Text & StringTable.LocalizedText7712() & GetEntry10.Value() & StringTable.CachedText1528()
          End If
          If Val(GetCaption23.Text) + limits(7) - GetEntry9.Value() < 0 Then
            shortageText &= StringTable.LocalizedText7710() & GetCaption12.Text & StringTable.LocalizedText7711() & GetCaption23.Text & StringTable.LocalizedText7712() & GetEntry9.Value() & StringTable.CachedText1528()
          End If
          If Val(GetCaption22.Text) + limits(8) - GetEntry8.Value() < 0 Then
            shortageText &= StringTable.LocalizedText7710() & GetCaption11.Text & StringTable.LocalizedText7711() & GetCaption22.Text & StringTable.LocalizedText7712() & GetEntry8.Value() & StringTable.CachedText1528()
          End If
          If Val(GetCaption21.Text) + limits(9) - GetEntry7.Value() < 0 Then
            shortageText &= StringTable.LocalizedText7710() & GetCaption10.Text & StringTable.LocalizedText7711() & GetCaption21.Text & StringTable.LocalizedText7712() & GetEntry7.Value() & StringTable.CachedText1528()
          End If
          If Val(GetCaption20.Text) + limits(10) - GetEntry6.Value() < 0 Then
            shortageText &= StringTable.LocalizedText7710() & GetCaption9.Text & StringTable.LocalizedText7711() & GetCaption20.Text & StringTable.LocalizedText7712() & GetEntry6.Value() & StringTable.CachedText1528()
          End If
          If shortageText.Trim <> StringTable.EmptyText() Then
            If MsgBox(shortageText & StringTable.LocalizedText7713(), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
              Exit Sub
            End If
          End If
        End If
        If Not IsBrowsing Then
          NextSequence = DataHelpers.NextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.QueryPart04(), -1)
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.QueryPart05() & NextSequence & StringTable.GetString1076() & _cycle & StringTable.GetString1076() & _endMonth & StringTable.GetString1076() & CurrentId & StringTable.QueryPart28(), True, False, StringTable.GetString1077() & NextSequence)
        Else
          Call Import(NextSequence, False)
          adjustState = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7714() & NextSequence, False)
        End If

        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.QueryPart06() & DatePicker1.SetDateInSaveFormat() & StringTable.QueryPart07() & Textbox1.Text.Trim.Replace("'", "''") & StringTable.GetString1087() & RecordId &
          StringTable.LocalizedText7715() & HelpIndex & StringTable.LocalizedText7716() & _recordCount & StringTable.QueryPart08() & GetAmountTextbox.Text & StringTable.QueryPart09() &
          DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.QueryPart10() & _recordCount, True) & StringTable.GetString1094() & StringTable.LocalizedText7717() &
          DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7718() & _recordCount, True) & StringTable.LocalizedText7719() & UnitValueBox.Value() & StringTable.GetString1076() &
          StringTable.QueryPart11() & GetQuantityTextbox.Text & StringTable.QueryPart12() & Textbox8.Value() & StringTable.QueryPart13() & Textbox9.Value() & StringTable.QueryPart14() & RateValueBox.Value() & StringTable.GetString1076() &
          StringTable.QueryPart15() & Textbox10.Value() & StringTable.QueryPart16() & LimitValueBox.Value() & StringTable.QueryPart17() & PeriodValueBox.Value() &
          StringTable.LocalizedText7720() & (UnitCombo.SelectedIndex + 1) & StringTable.LocalizedText7721() & UnitCombo.Text & StringTable.GetString1094() &
          StringTable.QueryPart18() & CostBox1.Value() & StringTable.QueryPart19() & CostBox2.Value() & StringTable.QueryPart20() & CostBox3.Value() & StringTable.LocalizedText7722() & CostBox4.Value() & StringTable.GetString1076() &
          StringTable.QueryPart21() & PriceBox3.Value() & StringTable.QueryPart22() & PriceBox2.Value() & StringTable.QueryPart23() & PriceBox1.Value() & StringTable.LocalizedText7723() & PriceBox4.Value() & StringTable.GetString1076() &
          StringTable.QueryPart24() & ExtraValueBox1.Value() & StringTable.QueryPart25() & ExtraValueBox2.Value() & StringTable.QueryPart26() & ExtraValueBox3.Value() & StringTable.EmptyText() &
          StringTable.GetString1100() & NextSequence, True, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.QueryPart27() & DescriptionBox.Text.Trim.Replace("'", "''") &
                                        IIf(InputTextbox.Text.Trim <> StringTable.EmptyText(), StringTable.CachedText1528() & InputTextbox.Text.Trim.Replace("'", "''"), StringTable.EmptyText()) & StringTable.CachedText1460() & NextSequence, False, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7724() & IIf(GetRadioButton5.Checked, StringTable.CachedText1442(), StringTable.CachedText1438()) & StringTable.CachedText1460() & NextSequence, False, True, StringTable.EmptyText())
        If CurrentMode = ModeSummary Then
          Select Case DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7725() & _recordCount, False)
            Case 2
              Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7726() & PeriodValueBox.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
            Case 3
              Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7727() & PeriodValueBox.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
            Case 4
              Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7728() & PeriodValueBox.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
            Case Else
              Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7729() & NextSequence, False, True, StringTable.EmptyText())
          End Select
        ElseIf CurrentMode = AdminRole Or (OptionCheck1.Checked Or GetModeRadio.Checked) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) Then
          If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7730() & _recordCount, True) = 1 Then
            Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7731() & NextSequence, False, True, StringTable.EmptyText())
          Else
            Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7732() & PriceBox1.Value() & StringTable.LocalizedText7733() & PriceBox2.Value() & StringTable.LocalizedText7734() & PriceBox3.Value() &
                                            StringTable.LocalizedText7735() & PriceBox4.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
          End If
        End If
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7736() & GetRemarksBox.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7737() & GetTextBox09.Text.Trim.Replace("'", "''") & StringTable.GetString1107() & NextSequence, False, True, StringTable.EmptyText())
        Try
          If ImportModule.RecordValues(ImportModule.Setting03) = StringTable.GetString1018() Then
            Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7738() &
                                            IIf(ExpiryDatePicker.IsBlankDate(StringTable.EmptyText(), False), StringTable.EmptyText(), ExpiryDatePicker.Text.Trim) & StringTable.GetString1107() & NextSequence, False, True, StringTable.EmptyText())
          End If
          If Not HideDetails And ImportModule.RecordValues(ImportModule.Setting01) = StringTable.GetString1018() Then
            Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7739() & GetCodeTextbox2.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
            If _isApproved Then
              If SelectedRecordId > 0 Then
                Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7740() & SelectedRecordId & StringTable.LocalizedText7741() & GetKeywordBox.Text.Trim & StringTable.GetString1135() & NextSequence, False, True, StringTable.EmptyText())
                Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7742() & Textbox8.Value() & StringTable.GetString1121() & SelectedRecordId, False, True, StringTable.EmptyText())
              End If
            Else
              Dim difference As Double = Textbox8.Value() - Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7743() & NextSequence, False))
              Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7744() & difference & StringTable.GetString1121() & NextSequence, False, True, StringTable.EmptyText())
            End If
          End If
        Catch
        End Try
        If HighlightEmptyThird And (ImportModule.RecordValues(ImportModule.Setting04) = 2 Or ImportModule.RecordValues(ImportModule.Setting04) = 3) Then
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7736() & ExtraNoteBox.Text.Trim & StringTable.GetString1107() & NextSequence, False, True, StringTable.EmptyText())
        End If
        If HelpBox.Text.Trim <> StringTable.EmptyText() Then
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7745() & HelpBox.HelpValues(HelpBox.HelpValues.Length - 1) & StringTable.GetString1121() & NextSequence, False, True, StringTable.EmptyText())
        Else
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7746() & NextSequence, False, True, StringTable.EmptyText())
        End If
        If CurrentMode = ModeSummary Then
          Select Case DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7725() & _recordCount, False)
            Case 2
              Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7726() & PeriodValueBox.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
            Case 3
              Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7727() & PeriodValueBox.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
            Case 4
              Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7728() & PeriodValueBox.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
            Case Else
              Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7729() & NextSequence, False, True, StringTable.EmptyText())
          End Select
        ElseIf CurrentMode = AdminRole Or (OptionCheck1.Checked Or GetModeRadio.Checked) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) Then
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7747() & (FilterCombo.SelectedIndex + 1) & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7732() & PriceBox1.Value() & StringTable.LocalizedText7733() & PriceBox2.Value() & StringTable.LocalizedText7734() & PriceBox3.Value() &
                                          StringTable.LocalizedText7735() & PriceBox4.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
        End If
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7748() & NotesTextbox.Value() & StringTable.LocalizedText7749() & AddressTextbox.Value() & StringTable.LocalizedText7750() & PhoneTextbox.Value() &
                                        StringTable.LocalizedText7751() & EmailTextbox.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7752() & GetTypeCombo.SelectedIndex & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7753() & GetListTextbox.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7754() & GetHintTextbox.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7755() & PriceBox2.Value() & StringTable.LocalizedText7756() & PriceBox3.Value() & StringTable.LocalizedText7757() & PriceBox1.Value() &
                                        StringTable.LocalizedText7758() & PriceBox4.Value() & StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7759() & ExtraValueBox1.Value() & StringTable.LocalizedText7760() & ExtraValueBox2.Value() & StringTable.LocalizedText7761() & ExtraValueBox3.Value() &
                                        StringTable.GetString1100() & NextSequence, False, True, StringTable.EmptyText())
        If IncludeMatches Then
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7762() & GetTextBox52.Value() & StringTable.GetString1046() & NextSequence, False, True, StringTable.EmptyText())
        Else
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7763() & GetTextBox142.Value() & StringTable.LocalizedText7764() & GetTextBox132.Value() & StringTable.GetString1046() & NextSequence, False, True, StringTable.EmptyText())
        End If
        If HideDetails Then
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7765() & GetEntry15.Value() & StringTable.LocalizedText7766() & GetEntry14.Value() & StringTable.LocalizedText7767() & GetEntry13.Value() &
                                          StringTable.LocalizedText7768() & GetEntry12.Value() & StringTable.LocalizedText7769() & GetEntry11.Value() & StringTable.LocalizedText7770() & GetEntry10.Value() &
                                          StringTable.LocalizedText7771() & GetEntry9.Value() & StringTable.LocalizedText7772() & GetEntry8.Value() & StringTable.LocalizedText7773() & GetEntry7.Value() &
                                          StringTable.LocalizedText7774() & GetEntry6.Value() & StringTable.LocalizedText7775() & GetEntry5.Value() & StringTable.LocalizedText7776() & GetEntry4.Value() &
                                          StringTable.LocalizedText7777() & GetEntry2.Value() & StringTable.GetString1121() & NextSequence, False, True, StringTable.EmptyText())
        ElseIf ImportModule.RecordValues(ImportModule.Setting05) = StringTable.GetString1018() Or _focusOnMatch Then
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7778() & GetTextBox122.Value() & StringTable.LocalizedText7776() & GetTextBox14.Value() & StringTable.LocalizedText7777() & GetTextBox13.Value() &
                                          StringTable.GetString1121() & NextSequence, False, True, StringTable.EmptyText())
        ElseIf ImportModule.RecordValues(ImportModule.Setting06) = 16 Or ImportModule.RecordValues(ImportModule.Setting06) = 17 Or ImportModule.RecordValues(ImportModule.Setting06) = 38 Then
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7778() & GetTextBox42.Value() & StringTable.GetString1121() & NextSequence, False, True, StringTable.EmptyText())
        End If
        If Not HideDetails Then
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7779() & GetTextBox11.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7780() & GetTextBox10.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7781() & GetTextBox092.Text.Trim.Replace("'", "''") &
                                          StringTable.LocalizedText7782() & GetTextBox082.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7783() & GetTextBox032.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7784() & GetTextBox022.Text.Trim.Replace("'", "''") &
                                          StringTable.LocalizedText7785() & DetailTextbox1.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7786() & DetailTextbox2.Text.Trim.Replace("'", "''") & StringTable.LocalizedText7787() & GetTextBox072.Value() &
                                          StringTable.LocalizedText7788() & GetTextBox062.Value() & StringTable.LocalizedText7789() & GetTextBox052.Value() & StringTable.LocalizedText7790() & GetTextBox042.Value() &
                                          StringTable.LocalizedText7791() & DetailDatePicker1.SetDateInSaveFormat() & StringTable.LocalizedText7792() & DetailDatePicker2.SetDateInSaveFormat() & StringTable.GetString1135() & NextSequence, False, True, StringTable.EmptyText())
          If GetPanel14.Visible Then
            If ImportModule.RecordValues(ImportModule.Setting06) = 38 Then
              Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7793() & GetDatePicker2.SetDateInSaveFormat() & StringTable.LocalizedText7794() & GetTextBox110.Text.Trim & StringTable.GetString1135() & NextSequence, False, True, StringTable.EmptyText())
            Else
              Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7795() & GetDatePicker2.SetDateInSaveFormat() & StringTable.LocalizedText7792() & GetDatePicker1.SetDateInSaveFormat() & StringTable.GetString1135() & NextSequence, False, True, StringTable.EmptyText())
            End If
          End If
        End If
        If CurrentMode = ModeSummary Then
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7796() & GetTextBox152.Value() & StringTable.LocalizedText7797() & GetTextBox172.Value() & StringTable.LocalizedText7798() & GetTextBox162.Value() &
                                          StringTable.GetString1046() & NextSequence, False, True, StringTable.EmptyText())
        End If
        If ImportModule.RecordValues(ImportModule.Setting07) = StringTable.GetString1018() And ImportModule.RecordValues(ImportModule.Setting08) = StringTable.GetString1018() Then
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7799() & IIf(CurrentMode = ModeSummary, StringTable.GetString3954(), StringTable.LocalizedText7800()) & StringTable.LocalizedText7801() & Textbox9.Value() &
                                          StringTable.LocalizedText7802() & RecordId & StringTable.LocalizedText7803() & _recordCount, False, True, StringTable.EmptyText())
        End If
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7804() & IIf(GetConfirmCheckBox.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1135() & NextSequence, False, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7805() & GetEditorTextbox.Value() & StringTable.GetString1046() & NextSequence, False, True, StringTable.EmptyText())
        If DataHelpers.TargetObject(DataHelpers.FlagIndex) = StringTable.GetString1018() And CurrentMode = ModeSummary Then Call WriteLedgerRows()
        If ImportModule.RecordValues(ImportModule.Setting09) = StringTable.GetString1018() And (CurrentMode = AdminRole Or CurrentMode = ModeSummary) Then Call SaveAllRows2()
        Dim ruleId As Integer = 0
        Dim flagText As String = StringTable.GetString1102()
        If Not IsBrowsing Or adjustState > 0 Then
          Try
            If Not HideDetails And _viewMode = 1 Then
              If ImportModule.RecordValues(ImportModule.Setting10) = StringTable.GetString1018() Then
                If IsBrowsing Then
                  flagText = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7806() & NextSequence, False)
                Else
                  flagText = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7807() & _recordCount, False)
                End If
                If CurrentMode = IIf(flagText = StringTable.GetString1018(), ModeSummary, AdminRole) Then
                  If DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt7283() & _recordCount, False) = StringTable.GetString1018() Then
                    Dim factor As Double = GetTextBox4.Value()
                    If factor > 0 Then
                      If flagText = StringTable.GetString1018() Then
                        Call ImportModule.ApplyAdjustment(_recordCount, Math.Round(Textbox8.Value() / factor, Textbox8.DecimalsPlaces), BalanceTools.Choice11, _endMonth, Nothing)
                      Else
                        unitText = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7808() & _recordCount, True)
                        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7809() & unitText & StringTable.GetString1135() & NextSequence, False, True, StringTable.EmptyText())
                        Call ImportModule.ApplyAdjustment(_recordCount, Textbox8.Value() * factor, BalanceTools.Choice11, _endMonth, Nothing)
                      End If
                      adjustState = 1
                      ruleId = 1
                    End If
                  End If
                End If
                If ruleId = 0 Then
                  ruleId = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt7286() & Forms2.MainForm.SettingsForm.CurrentKey & StringTable.StringAt7287() &
                                                 IIf(CurrentMode = ModeSummary, StringTable.CachedText1437(), StringTable.CachedText1210()) & StringTable.StringAt7288() & _recordCount, False)
                  If ruleId > 0 Then
                    Dim divisor As Double = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt7289() & ruleId, False)
                    If divisor = 0 Then divisor = 1
                    Dim roundedValue As Double = 0
                    Dim rateCommand As OleDb.OleDbCommand = Nothing
                    Dim rateReader As OleDb.OleDbDataReader
                    rateCommand = New OleDb.OleDbCommand(StringTable.StringAt7290() & ruleId, DataHelpers.ConnectionHolder2.connectionString)
                    rateReader = rateCommand.ExecuteReader
                    While rateReader.Read
                      Try
                        roundedValue = Math.Round(Textbox8.Value() * (rateReader(StringTable.GetString3955()) / divisor), Textbox8.DecimalsPlaces)
                        Call ImportModule.ApplyAdjustment(rateReader(StringTable.IdFieldName()), roundedValue, BalanceTools.Choice11, _endMonth, Nothing)
                      Catch ex As Exception
                        MsgBox(Err.Description, MsgBoxStyle.OkOnly)
                      End Try
                    End While
                    rateReader.Close()
                    rateCommand.Dispose()
                    adjustState = 2
                  End If
                End If
              End If
            End If
          Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)
          End Try
        End If
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7810() & adjustState & StringTable.GetString1046() & NextSequence, False, True, StringTable.EmptyText())
        Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7811() & GetTextBox4.Value() & StringTable.LocalizedText7812() & flagText & StringTable.GetString1107() & NextSequence, False, True, StringTable.EmptyText())
        If ruleId = 0 Then
          If CurrentMode <> AdminRole Or ImportModule.RecordValues(ImportModule.Setting11) <> StringTable.GetString1018() And CurrentMode = AdminRole Then
            If Not HideDetails And ImportModule.RecordValues(ImportModule.Setting01) = StringTable.GetString1018() And GetCodeTextbox2.Value() > 0 Then
              Call ImportModule.ApplyAdjustment(_recordCount, Textbox8.Value() + GetCodeTextbox2.Value(), BalanceTools.Choice11, _endMonth, GetStatusCode())
            Else
              Call ImportModule.ApplyAdjustment(_recordCount, Textbox8.Value(), BalanceTools.Choice11, _endMonth, GetStatusCode())
            End If
          End If
          If HideDetails Then
            Dim entryValues As Double() = {GetEntry15.Value(), GetEntry14.Value(), GetEntry13.Value(), GetEntry12.Value(), GetEntry11.Value(), GetEntry10.Value(), GetEntry9.Value(), GetEntry8.Value(), GetEntry7.Value(), GetEntry6.Value()}
            If CurrentMode = CategoryTransfer Then
              Call ImportModule.SaveAdjustedValues(_recordCount, entryValues, BalanceTools.Choice12, IIf(_cycle = BalanceTools.Choice88, StringTable.StringAt7301(), StringTable.StringAt7302()))
            ElseIf CurrentMode = CategoryExpense Then
              Call ImportModule.SaveAdjustedValues(_recordCount, entryValues, BalanceTools.Choice11, IIf(_cycle = BalanceTools.Choice88, StringTable.StringAt7301(), StringTable.StringAt7302()))
            Else
              Call ImportModule.SaveAdjustedValues(_recordCount, entryValues, BalanceTools.Choice11, IIf(_cycle = BalanceTools.Choice80, StringTable.CachedText1210(), StringTable.CachedText1437()))
            End If
          End If
        End If
        Call FillGridRow2(0, Nothing)
        If _amountB = 0 And GetErrorTextbox2.Value() = 0 Then
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7813() & NextSequence, False, True, StringTable.EmptyText())
          Call DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7814() & PeriodValueBox.Value() & StringTable.GetString1046() & NextSequence, False, True, StringTable.EmptyText())
        Else
          Call Recalculate(True)
        End If
        Call UpdateControlStates2()
        If IsBrowsing Then
          Call OnCancelClicked(sender, e)
        Else
          If ImportModule.RecordValues(ImportModule.Setting12) <> StringTable.GetString1018() Then
            Call ShowEntryEditor(sender, e)
            If ImportModule.RecordValues(ImportModule.Setting13) = StringTable.GetString1018() Then
              HelpBox.Focus()
            Else
              GetAmountTextbox.Focus()
            End If
          Else
            Dim savedCount As Integer = _recordCount
            Dim savedHelpIndex As Integer = 0
            Dim savedQuantity As Double = CDbl(UnitValueBox.Text)
            If ImportModule.RecordValues(ImportModule.Setting13) = StringTable.GetString1018() Then
              If HelpBox.Text.Trim <> StringTable.EmptyText() Then
                savedHelpIndex = HelpBox.HelpValues(HelpBox.HelpValues.Length - 1)
              End If
            End If
            Call ShowEntryEditor(sender, e)
            If savedHelpIndex > 0 Then
              HelpBox.SetHelpValue(savedHelpIndex)
            End If
            If savedCount > 0 Then
              GetAmountTextbox.Text = DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7697() & savedCount, False)
              _recordCount = savedCount
              Call LoadRecordDetails3()
            End If
            If ImportModule.RecordValues(ImportModule.Setting13) = StringTable.GetString1018() And savedHelpIndex = 0 Then
              HelpBox.Focus()
            Else
              GetAmountTextbox.Focus()
            End If
          End If
        End If
      End If
    Catch ex As Exception
      MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
    End Try
    If Me.DataGrid2.RowCount > 0 Then
      NewRecordButton.Enabled = False
    Else
      NewRecordButton.Enabled = True
    End If
  End Sub

End Class
End Namespace
