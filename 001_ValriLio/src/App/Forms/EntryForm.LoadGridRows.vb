Imports Localization
Imports mySWTOOL.melraRel.ToolModule

Namespace App.Forms
Partial Public Class EntryForm
    Inherits Form

    Dim queryText As String
    Public PrimaryCode As Integer
    Public SecondaryCode As Integer

    Public Sub LoadGridRows()
        Dim oleCmd As OleDb.OleDbCommand = Nothing
        Dim z As OleDb.OleDbDataReader = Nothing
        Try
            Dim bySearch As Boolean = True
            Dim intMons As Integer = 0
            Dim M As New BindingSource
            Dim intCounter As Integer = 0

            If DataHelpers.baseCommandText = StringTable.EmptyText() Then
                oleCmd = New OleDb.OleDbCommand(queryText, DataHelpers.ConnectionHolder2.connectionString)
            Else
                oleCmd = New OleDb.OleDbCommand(DataHelpers.baseCommandText, DataHelpers.ConnectionHolder2.connectionString)
            End If

            z = oleCmd.ExecuteReader

            GetEntryGrid().Rows.Clear()

            Do While z.Read
                If Paused Then
                    If App.Forms2.MainForm.GetSearchForm().Visible Then
                        If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString28010() & DataHelpers.TargetObject(DataHelpers.SeqIndex) & StringTable.CachedString28011() & DataHelpers.TargetObject(DataHelpers.TypeIndex) & StringTable.CachedString28012() & z.Item(StringTable.RecordKeyField()), True) > 0 Then
                            bySearch = True
                        Else
                            bySearch = False
                        End If
                    ElseIf App.Forms2.MainForm.GetHistoryForm().Visible Then
                        If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringEntry10982() & IIf(App.Forms2.MainForm.GetHistoryForm().SelectedMode = App.Forms2.MainForm.GetHistoryForm().NameMode, StringTable.GetString14764() & DataHelpers.TargetObject(DataHelpers.NameIndex), StringTable.GetString1040() & BalanceTools.Choice51) & StringTable.CachedString28013() & z.Item(StringTable.RecordKeyField()), True) > 0 Then
                            bySearch = True
                        Else
                            bySearch = False
                        End If
                    Else
                        If z.Item(StringTable.RecordKeyField()) = DataHelpers.TargetObject(DataHelpers.MatchIndex1) Or z.Item(StringTable.RecordKeyField()) = DataHelpers.TargetObject(DataHelpers.MatchIndex2) Or z.Item(StringTable.RecordKeyField()) = DataHelpers.TargetObject(DataHelpers.MatchIndex3) Then
                            bySearch = True
                        ElseIf DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString28014() & BalanceTools.Choice51 & StringTable.CachedString28013() & z.Item(StringTable.RecordKeyField()), True) > 0 Then
                            bySearch = True
                        Else
                            bySearch = False
                        End If
                    End If
                Else
                    bySearch = True
                End If

                If bySearch And FirstCombo.SelectedIndex > 0 Then
                    intMons = GetMon(z.Item(StringTable.CachedString723()).ToString, True)

                    If FirstCombo.SelectedIndex = 13 Then   '全第一業務
                        bySearch = IIf(intMons = 4 Or intMons = 5 Or intMons = 6, True, False)
                    ElseIf FirstCombo.SelectedIndex = 14 Then
                        bySearch = IIf(intMons = 7 Or intMons = 8 Or intMons = 9, True, False)
                    ElseIf FirstCombo.SelectedIndex = 15 Then
                        bySearch = IIf(intMons = 10 Or intMons = 11 Or intMons = 12, True, False)
                    ElseIf FirstCombo.SelectedIndex = 16 Then
                        bySearch = IIf(intMons = 1 Or intMons = 2 Or intMons = 3, True, False)
                    Else
                        bySearch = IIf(intMons = FirstCombo.SelectedIndex + IIf(FirstCombo.SelectedIndex > 9, -9, 3), True, False)
                    End If
                End If

                If z.Item(StringTable.ResourceString14240()) = 1 Then
                    If z.Item(StringTable.CachedString14998()) = 1 Then
                        If bySearch And GetRadioButton2().Checked And GetTextbox2().Text.Trim <> StringTable.EmptyText() Then bySearch = IIf(z.Item(StringTable.CachedString648()) = PrimaryCode, True, False)
                        If bySearch And GetRadioButton4().Checked And GetTextbox3().Text.Trim <> StringTable.EmptyText() Then bySearch = IIf(Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString28015() & z.Item(StringTable.RecordKeyField()) & StringTable.CachedString28016() & SecondaryCode, True)) > 0, True, False)
                    Else
                        If bySearch And GetRadioButton2().Checked And GetTextbox2().Text.Trim <> StringTable.EmptyText() Then bySearch = IIf(Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString28015() & z.Item(StringTable.RecordKeyField()) & StringTable.CachedString28017() & PrimaryCode, True)) > 0, True, False)
                        If bySearch And GetRadioButton4().Checked And GetTextbox3().Text.Trim <> StringTable.EmptyText() Then bySearch = IIf(z.Item(StringTable.CachedText1241()) = SecondaryCode, True, False)
                    End If
                Else
                    If bySearch And GetRadioButton2().Checked And GetTextbox2().Text.Trim <> StringTable.EmptyText() Then bySearch = IIf(z.Item(StringTable.CachedString648()) = PrimaryCode, True, False)
                    If bySearch And GetRadioButton4().Checked And GetTextbox3().Text.Trim <> StringTable.EmptyText() Then bySearch = IIf(z.Item(StringTable.CachedText1241()) = SecondaryCode, True, False)
                End If

                If SecondCombo.SelectedIndex > 0 Then
                    If bySearch Then
                        Select Case SecondCombo.SelectedIndex
                            Case 1   '只有名
                                bySearch = IIf(z.Item(StringTable.ResourceString14240()) <> 1, True, False)
                            Case 2   '有客戶
                                bySearch = IIf(z.Item(StringTable.ResourceString14240()) = 1, True, False)
                            Case 3   '有進數
                                Dim curTot As Double = Val(z.Item(StringTable.StringAt20011()))
                                bySearch = IIf(curTot > 0, True, False)
                        End Select
                    End If
                End If

                If bySearch Then
                    GetEntryGrid().Rows.Add(1)

                    FillGridRow(intCounter, z)

                    intCounter += 1
                End If
            Loop
            z.Close()
            oleCmd.Dispose()

            UpdateControlStates()

            GetEntryGrid().Sort(GetTextColumn1(), System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            If z IsNot Nothing AndAlso Not z.IsClosed Then z.Close()
            If oleCmd IsNot Nothing Then oleCmd.Dispose()
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
    End Sub

    Private Sub UpdateControlStates()
        If GetEntryGrid().Rows.Count <= 0 Then
            GetRefreshButton().Enabled = False
            GetExportButton().Enabled = False
            GetAddButton().Enabled = False
        Else
            GetDeleteButton().Enabled = True
            GetRefreshButton().Enabled = True
            GetExportButton().Enabled = True
            GetAddButton().Enabled = True

            If _selectedRowIndex < GetEntryGrid().RowCount And GetEntryGrid().Columns(SavedColumnIndex).Visible Then
                GetEntryGrid().Item(SavedColumnIndex, _selectedRowIndex).Selected = True
            End If
        End If
    End Sub
End Class
End Namespace
