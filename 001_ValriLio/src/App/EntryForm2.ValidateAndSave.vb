Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel.ToolModule

Namespace App
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    Public Sub RefreshGrid()
        Dim HeadEnd As String = StringTable.EmptyText
        Dim WhereStr As String = StringTable.EmptyText


        If DataHelpers.ShowCurrentOnly Then
            WhereStr = StringTable.LazyString2127 & ViewMode & StringTable.LazyString2128 & IIf(ViewMode = BalanceTools.Choice01, BalanceTools.Choice03, BalanceTools.Choice04) & StringTable.LazyString2129 & DateHelper.ToCompactDate(DateHelper.FormatDate(Now.Date, True)) & StringTable.GetString1059
        Else
            WhereStr = StringTable.LazyString2127 & ViewMode & StringTable.LazyString2128 & IIf(ViewMode = BalanceTools.Choice01, BalanceTools.Choice03, BalanceTools.Choice04) & StringTable.GetString194
        End If

        Dim WhereFlg As Boolean = False
        Dim SuppWhere As String = StringTable.EmptyText
        Dim CurWhere As String = StringTable.EmptyText
        Dim PayWhere As String = StringTable.EmptyText
        Dim ChkUsedWhere As String = StringTable.EmptyText
        Dim ProWhere As String = StringTable.EmptyText
        Dim ProvidIDWhere As String = StringTable.EmptyText
        Dim ProvinIDWhere As String = StringTable.EmptyText

        If WhereStr <> StringTable.EmptyText Then WhereFlg = True
        If FilterName <> StringTable.EmptyText Then
            If WhereFlg Then
                SuppWhere = StringTable.GetString1052 & FilterName
            Else
                SuppWhere = StringTable.GetString1053 & FilterName
                WhereFlg = True
            End If
        End If
        If FilterCode <> StringTable.EmptyText Then
            If WhereFlg Then
                CurWhere = StringTable.GetString1052 & FilterCode
            Else
                CurWhere = StringTable.GetString1053 & FilterCode
                WhereFlg = True
            End If
        End If

        If FilterRegion <> StringTable.EmptyText Then
            If WhereFlg Then
                ProWhere = StringTable.GetString1052 & FilterRegion
            Else
                ProWhere = StringTable.GetString1053 & FilterRegion
                WhereFlg = True
            End If
        End If

        If FilterGroup <> StringTable.EmptyText Then
            If WhereFlg Then
                ProvidIDWhere = StringTable.GetString1052 & FilterGroup
            Else
                ProvidIDWhere = StringTable.GetString1053 & FilterGroup
                WhereFlg = True
            End If
        End If
        If FilterStatus <> StringTable.EmptyText Then
            If WhereFlg Then
                ProvinIDWhere = StringTable.GetString1052 & FilterStatus
            Else
                ProvinIDWhere = StringTable.GetString1053 & FilterStatus
                WhereFlg = True
            End If
        End If
        queryStr = WhereStr & SuppWhere & CurWhere & ProWhere & ProvidIDWhere & ProvinIDWhere & StringTable.LazyString2130

        If ExtraFilter.Trim <> StringTable.EmptyText Then queryStr &= ExtraFilter

        SetDllGridFld(ItemList, ItemList.DbSourceFile, queryStr, StatusFiles.TitleText)
        EntryGrid.Sort(EntryGrid.Columns(StringTable.CachedString724), System.ComponentModel.ListSortDirection.Ascending)

        SetButtonsEnabled()

        If DataHelpers.ModeTwo = True Or DataHelpers.ModeTwo Then
            ColorRows(-1)
        End If

        Dim TotAmt As Double = 0
        Dim TotTotAmt As Double = 0
        For i As Integer = 0 To EntryGrid.RowCount - 1
            TotAmt += Val(EntryGrid.Item(GetReferenceColumn.Name, i).Value)
        Next
        GetMyTextboxOne.Text = TotAmt
        GetMyTextboxTwo.Text = EntryGrid.RowCount
        RowTotal = EntryGrid.RowCount
        If DataHelpers.LimitRows Then
            If RowTotal > DataHelpers.RowLimit Then
                For i As Integer = DataHelpers.RowLimit To RowTotal - 1
                    Try
                        Dim r As DataGridViewRow = EntryGrid.Rows(i)
                        r.Visible = False
                    Catch ex As System.Exception
                    End Try

                Next
                MsgBox(StringTable.GetString1055, vbInformation)
                EntryGrid.Focus()
            Else
            End If
        Else
        End If
    End Sub

    Private Sub SetButtonsEnabled()
        If (EntryGrid.Rows.Count > 0) = False Then
            Me.SecondButton.Enabled = False
            ThirdButton.Enabled = False
            Me.SaveButton.Enabled = False
            Me.CloseButton.Enabled = False
            BackTransButton.Enabled = False
        Else
            FirstButton.Enabled = True
            Me.SecondButton.Enabled = True
            ThirdButton.Enabled = True
            Me.SaveButton.Enabled = True
            Me.CloseButton.Enabled = True
            BackTransButton.Enabled = True
            If SelectedRow < EntryGrid.RowCount And EntryGrid.Columns(SelectedColumn).Visible Then
                EntryGrid.Item(SelectedColumn, SelectedRow).Selected = True
            End If
        End If
    End Sub


    Public Function ValidateAndSave() As Boolean
        Dim UnSignID As Integer = 0
        Dim SignFlg As Boolean = False
        Dim tMon As Integer = DateHelper.ParseMonth(DatePicker.Text)
        If tMon >= 1 And tMon <= 12 Then
            If ViewMode = BalanceTools.Choice01 Then
                If DataHelpers.ScoreGrid(tMon, 4) = 1 Then
                    MsgBox(StringTable.GetString1065, vbInformation)
                    Return ValidateAndSave
                End If
            ElseIf (ViewMode = BalanceTools.Choice02) Then
                If DataHelpers.ScoreGrid(tMon, 3) = 1 Then
                    MsgBox(StringTable.GetString1065, vbInformation)
                    Return ValidateAndSave
                End If
            End If
        End If

        Try
            TargetId = CInt(HelpBox.HelpValues(HelpBox.DbFieldNames.Length - 1))
            If HelpBox.Text.Trim = StringTable.EmptyText Then
                MsgBox(StringTable.LazyString2131, vbInformation, StringTable.GetString1067)
                HelpBox.Focus()
                Return ValidateAndSave
            End If

            If DatePicker.IsBlankDate(StringTable.EmptyText, False) Then
                MsgBox(StringTable.GetString1069, vbInformation, StringTable.GetString1067)
                DatePicker.Focus()
                Return ValidateAndSave
            End If
            If DateHelper.IsDateInRange(DatePicker.Text, StringTable.GetString1070 & DataHelpers.RunCounter, StringTable.GetString1071 & (DataHelpers.RunCounter + 1)) = False Then
                DatePicker.Focus()
                Return ValidateAndSave
            End If


            If GetValueTextbox.Text.Trim = StringTable.EmptyText Then
                MsgBox(StringTable.GetString1066, vbInformation, StringTable.GetString1067)
                GetValueTextbox.Focus()
                Return ValidateAndSave
            End If

            If CurrentId = TargetId Then
                MsgBox(StringTable.GetString1056, vbInformation, StringTable.GetString1067)
                GetValueTextbox.Focus()
                Return ValidateAndSave
            End If
            If NoteTextBox.Value() = 0 Then
                MsgBox(StringTable.GetString1072, vbInformation, StringTable.GetString1067)
                NoteTextBox.Focus()
                Return ValidateAndSave
            End If
            Dim RecVals As Object
            If ViewMode = BalanceTools.Choice02 Then
                If AmountTextBox.Text.Trim <> StringTable.EmptyText Then
                    Dim UsedCount As Integer = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                    StringTable.LazyString2132 & ViewMode & StringTable.GetString1049 & TargetId & StringTable.GetString1058 & UCase(AmountTextBox.Text.Trim).Replace("'", "''") & StringTable.GetString1059 &
                     IIf(IsEditMode, StringTable.LazyString2133 & BatchNumber, StringTable.EmptyText), True))
                    If UsedCount > 0 Then
                        If MsgBox(StringTable.LazyString2134 & AmountTextBox.Text & StringTable.LazyString2135, vbYesNo) = vbNo Then
                            AmountTextBox.Focus()
                            Return ValidateAndSave
                        End If
                    End If
                End If
            End If

            If IsEditMode = False And Me.HasInserted = False Then
                If ViewMode > BalanceTools.Choice02 Then
                    MsgBox(StringTable.LazyString2136, MsgBoxStyle.Critical)
                    Return ValidateAndSave
                Else
                    BatchNumber = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1138, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1139 & BatchNumber & StringTable.GetString1076 & TargetId & StringTable.GetString1076 & ViewMode & StringTable.GetString194,
                       True,
                       True, StringTable.GetString1077 & BatchNumber)
                    Me.HasInserted = True
                End If
            Else
                If ViewMode > BalanceTools.Choice02 Then
                    MsgBox(StringTable.LazyString2136, MsgBoxStyle.Critical)
                    Return ValidateAndSave
                Else
                    If ViewMode = BalanceTools.Choice01 And PreviousCount > 0 Then
                        If PreviousCount > 0 Then
                            UnSignID = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2137 & BatchNumber, True))
                            SignFlg = True
                        End If
                    End If
                End If
                Call SaveRecords()
            End If
            ValidateAndSave = True
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1140 & DatePicker.SetDateInSaveFormat & StringTable.GetString1086 & AmountTextBox.Text.Trim.Replace("'", "''") & StringTable.LazyString2138 &
                TargetId & StringTable.GetString1680 &
                CurrentId & StringTable.GetString1088 &
                CurrentCount & StringTable.GetString1089 & GetValueTextbox.Text.Replace("'", "''") & StringTable.GetString1090 & Remark & StringTable.GetString1091 & NoteTextBox.Value &
                StringTable.GetString1092 &
                IIf(ViewMode = BalanceTools.Choice02, -1, 1) * NoteTextBox.Value & StringTable.GetString1076 & StringTable.GetString1097 & ReferenceTextBox.Text.Trim().Replace("'", "''") &
                StringTable.GetString1059 &
                StringTable.GetString1100 & BatchNumber, True, True, StringTable.EmptyText)

            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2139 & IIf(GetSecondRadioButton.Checked, 3, IIf(GetThirdRadioButton.Checked, 2, IIf(GetFourthRadioButton.Checked, 1, 0))) &
                StringTable.GetString1100 &
                BatchNumber, True, True, StringTable.EmptyText)

            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2140 & GetComboBoxFour.SelectedIndex & StringTable.GetString1121 & BatchNumber, False, True, StringTable.EmptyText)

            Dim UseCode As String = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2141 & BatchNumber, True)

            If UseCode.Trim = StringTable.EmptyText Then
                Dim tNsrt As Integer = 0
                If GetSecondRadioButton.Checked Then
                    tNsrt = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2142 & DatePicker.SetDateInSaveFormat & StringTable.LazyString2143 & ViewMode,
                                    True)) + 1
                    UseCode = StringTable.CachedText1437
                ElseIf GetFourthRadioButton.Checked Then
                    tNsrt = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2142 & DatePicker.SetDateInSaveFormat & StringTable.LazyString2144 & ViewMode,
                                    True)) + 1
                    UseCode = StringTable.LazyString2145
                Else
                    tNsrt = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2142 & DatePicker.SetDateInSaveFormat & StringTable.LazyString2146 & ViewMode,
                                    True)) + 1
                    UseCode = StringTable.LazyString2147
                End If


                If DataHelpers.ModeTwo Or DataHelpers.ModeOne Or DataHelpers.ModeThree Then
                    UseCode &= StringTable.GetString1125 & Mid(GetFifthComboBox.Text, 1, 1) & StringTable.GetString1125 & UCase(Mid(DatePicker.GetMonStr(StringTable.EmptyText), 1, 3)) _
                                & StringTable.GetString1125 & DatePicker.GetDay(StringTable.EmptyText) & StringTable.GetString1125 & DataHelpers.PadValue(CStr(tNsrt), 2, "0"c)
                Else
                    UseCode &= UCase(Mid(DatePicker.GetMonStr(StringTable.EmptyText), 1, 3)) & StringTable.GetString1125 & DatePicker.GetDay(StringTable.EmptyText) & StringTable.GetString1125 & _
                        DataHelpers.PadValue(CStr(tNsrt), 3, "0"c)
                End If

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2148 & UseCode & StringTable.GetString1107 & BatchNumber, False, True, StringTable.EmptyText)
            End If

            Try
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1143 & GetMon(DatePicker.Text, False) & StringTable.GetString1100 & BatchNumber, False, True, StringTable.EmptyText)
            Catch ex As Exception

            End Try

            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                StringTable.LazyString2149 & OptionComboBox1.SelectedIndex & StringTable.GetString1159 & OptionComboBox2.SelectedIndex & StringTable.GetString1121 & BatchNumber,
                False, True, StringTable.EmptyText)

            If DataHelpers.ModeTwo Or DataHelpers.ModeOne Or DataHelpers.ModeThree Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2150 & GetFifthComboBox.Text.Replace("'", "''") & StringTable.GetString1107 & BatchNumber,
                        False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2151 & GetTwelfthTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString1107 & BatchNumber,
                    False, True, StringTable.EmptyText)
                WriteReport(BatchNumber, 2014)
            End If

            If ViewMode = BalanceTools.Choice02 Then
                BalanceTools.WriteAmountLine(CurrentId, BalanceTools.Choice13, BalanceTools.Choice11, NoteTextBox.Value)
                BalanceTools.WriteAmountLine(TargetId, BalanceTools.BackupPrefix, BalanceTools.Choice11, NoteTextBox.Value)
            Else
                BalanceTools.WriteAmountLine(CurrentId, BalanceTools.BackupPrefix, BalanceTools.Choice11, NoteTextBox.Value)
                BalanceTools.WriteAmountLine(TargetId, BalanceTools.Choice13, BalanceTools.Choice11, NoteTextBox.Value)
            End If

            RecVals = Nothing
            ReDim RecVals(9)
            RecVals(BalanceTools.AccountColumn) = DatePicker.SetDateInSaveFormat
            RecVals(BalanceTools.CategoryColumn) = StringTable.EmptyText
            RecVals(BalanceTools.Choice56) = IIf(ViewMode = BalanceTools.Choice02, CurrentId, TargetId)
            RecVals(BalanceTools.AmountColumn) = NoteTextBox.Value
            RecVals(BalanceTools.Choice55) = AmountTextBox.Text.Trim
            RecVals(BalanceTools.Choice53) = IIf(ViewMode = BalanceTools.Choice02, TargetId, CurrentId)
            RecVals(BalanceTools.Choice57) = ReferenceTextBox.Text.Trim
            RecVals(BalanceTools.Choice59) = BatchNumber
            BalanceTools.WriteRecord(RecVals, False, BalanceTools.Choice61)

            LastSavedId = CurrentId

            LastEnteredDate = Me.DatePicker.Text

            If DataHelpers.ModeTwo Or DataHelpers.ModeOne Or DataHelpers.ModeThree Then
                If SignFlg Then
                    If UnSignID <> CurrentId Then
                        Dim tCmIDOld As String = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1144 & CurrentId, True)
                        Dim tCmnTypeOld As String = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1145 & CurrentId, True)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2152 & CurrentId & _
                            StringTable.GetString1152 & GetValueTextbox.Text.Replace("'", "''") & _
                             StringTable.GetString1153 & tCmIDOld & _
                             StringTable.GetString1154 & tCmnTypeOld & StringTable.GetString1107 & PreviousCount, True, True, StringTable.EmptyText)
                    End If
                End If
            End If

            SaveEntries()

        Catch Ex As System.Exception
            ValidateAndSave = False
            MsgBox(Err.Description, vbInformation, StringTable.GetString1156)
        End Try
    End Function

#Region "butLick"
    Private Sub SaveButtonClick2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ValidateAndSave() = False Then Exit Sub
        If IsEditMode Then
            Call FillRow(0, Nothing, -1)
            Me.OnCancelClick(sender, e)
        Else
            If ClosingSubForm = False Then
                RefreshGrid()
            End If
            Me.AddRecordClick(sender, e)
        End If
    End Sub
#End Region

End Class
End Namespace
