Imports App.Forms
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Alt And Textbox3.Focused Then
            e.Handled = True
        End If
        If e.KeyCode = Keys.F1 And GetFooterPanel.Visible Then
            e.Handled = True
            ApplyLookupSelection(sender, e)
        ElseIf e.KeyCode = Keys.F2 Then
            If GetListPanel2.Visible Then
                If GetRefreshButton.Enabled Then
                    OpenNewRecordForm(sender, e)
                End If
                Exit Sub
            End If
            If Me.GridPanel.Enabled Then
                If Me.Button3.Enabled Then
                    LoadEntry(sender, e)
                End If
            ElseIf Me.Panel1.Visible Then
                If Me.Button7.Enabled Then
                    ShowEntryEditor(sender, e)
                End If
            ElseIf DetailGridPanel.Enabled Then
                If DetailNewButton.Enabled Then
                    PrepareNewEntry(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If GetListPanel2.Visible Then
                If GetHistoryGrid.Rows.Count > 0 And GetResetButton.Enabled Then
                    OpenEditRecordForm(sender, e)
                End If
                Exit Sub
            End If
            If Me.GridPanel.Enabled Then
                If Me.DataGrid1.Rows.Count > 0 And Button4.Enabled Then
                    BeginEditRecord(sender, e)
                End If
            ElseIf Me.Panel1.Visible Then
                If Me.DataGrid2.Rows.Count > 0 And Button8.Enabled Then
                    HandleNavigateAction(sender, e)
                End If
            ElseIf DetailGridPanel.Enabled Then
                If DetailGrid.Rows.Count > 0 And DetailEditButton.Enabled Then
                    BeginEdit(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If Me.GridPanel.Enabled Then
                If Me.DataGrid1.Rows.Count > 0 And Button5.Enabled Then
                    DeleteRecord(sender, e)
                End If
            ElseIf Me.Panel1.Visible Then
                If Me.DataGrid2.Rows.Count > 0 And Button9.Enabled Then
                    DeleteRecord2(sender, e)
                End If
            ElseIf DetailGridPanel.Enabled Then
                If DetailGrid.Rows.Count > 0 And DetailDeleteButton.Enabled Then
                    DeleteCurrentRecord(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F5 And EditRowButton.Visible And EditRowButton.Enabled Then
            OnEditRowClick(sender, e)
        ElseIf e.KeyCode = Keys.F8 Then
            If EntryPanel.Visible And GetButton012.Visible Then
                ShowPanelClick(sender, e)
            ElseIf Me.GridPanel.Enabled Then
                If Me.DataGrid1.Rows.Count > 0 And Button1.Enabled Then
                    Button1.PerformClick()
                End If
            End If
        ElseIf e.KeyCode = Keys.F7 Then
            If EntryPanel.Visible And GetButton2.Visible Then
                ShowEntryPanel(sender, e)
            ElseIf Me.Panel1.Visible Then
                ShowTotalPanel(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If Me.GridPanel.Enabled Then
                If Me.GridPanel.Enabled Then
                    Button2.PerformClick()
                End If
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            If GetContentPanel.Visible Then
                If GetFooterPanel2.Enabled Then
                    SaveEntry2(sender, e)
                Else
                    ToggleSaveOrCancel(sender, e)
                End If
            Else
                If GetPanel1.Visible Then
                    If GetPanel2.Enabled Then
                        SaveEntry(sender, e)
                    Else
                        ToggleEditing(sender, e)
                    End If
                Else
                    If GetHeaderPanel.Visible Then
                        HideEditPanel(sender, e)
                    Else
                        If DetailSaveButton.Visible And DetailSaveButton.Enabled Then
                            SaveRecord3(sender, e)
                        Else
                            If EntryPanel.Visible Then
                                SaveRecord5(sender, e)
                            Else
                                If GetFooterPanel.Visible Then
                                    SaveRecord4(sender, e)
                                Else
                                    If CodePanel.Visible Then
                                        OnCodeValidated(sender, e)
                                    Else
                                        If PopupPanel.Visible Then
                                            HidePopupPanel(sender, e)
                                        Else
                                            If GetPanel3.Visible Then
                                                UpdateTotalAndHide(sender, e)
                                            Else
                                                If Me.Panel1.Visible Then
                                                    If EntryDateBox.Focused Or GetTextBox23.Focused Then
                                                        OnDateValidating(sender, e)
                                                    End If
                                                    SaveClicked(sender, e)
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf e.Alt And e.KeyCode = Keys.F11 And Me.GridPanel.Visible Then
            If IsNothing(Me.DataGrid1.CurrentRow) = False Then
                If Me.DataGrid1.CurrentRow.Cells(GetColumn36.Name).Value = StringTable.GetString1018 Then
                    If MsgBox(StringTable.StringAt7174 & Me.DataGrid1.CurrentRow.Cells(GetTextColumn21.Name).Value & StringTable.CachedText1528 & StringTable.StringAt7175 & Me.DataGrid1.CurrentRow.Cells(GetTextColumn20.Name).Value & StringTable.CachedText1528 & StringTable.StringAt7176 & Me.DataGrid1.CurrentRow.Cells(GetTextColumn222.Name).Value & StringTable.CachedText1528 & StringTable.StringAt7177 & Me.DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value _
                              , vbCritical + vbYesNo + vbDefaultButton2, StringTable.StringAt7178) = vbYes Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.StringAt7179 & Me.DataGrid1.CurrentRow.Cells(GetColumn35.Name).Value, True, True, StringTable.DefaultString)
                        Me.DataGrid1.CurrentRow.Cells(GetTextColumn21.Name).Style.BackColor = Color.White
                        MsgBox(StringTable.StringAt7180, MsgBoxStyle.Information)
                    End If
                End If
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            MoveFocusNext(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            If GetPanel12.Visible Then
                ResetFormState(sender, e)
                Exit Sub
            End If
            If DataGrid2.Focused Then MoveFocusNext(sender, e) : Exit Sub
            HandleCloseClick(sender, e)
        ElseIf e.Control And e.KeyCode = Keys.R And Me.Panel1.Visible = True Then
            e.Handled = True
            If Textbox3.Enabled = True Then
                Textbox3.Focus()
            ElseIf AltSearchTextbox.Enabled = True Then
                AltSearchTextbox.Focus()
            End If
        ElseIf e.Control And e.Alt And e.KeyCode = Keys.R And Me.GridPanel.Visible = True Then
            e.Handled = True
            ExportAllRows()
        End If
    End Sub
End Class
End Namespace
