' Restores the main window's menus when this entry form closes, and maps function keys to actions
' on whichever part of the form is active. On closing, the menu panel is shown again, and either
' the reports list or one of the two entry lists gets focus, depending on the Active and
' IsAltLayout flags. The key handler checks panels in a fixed order, so the first matching area
' decides what F2, F3 and F4 do. Each action runs only when its gate button is enabled. Escape and
' Alt+F4 go to the same handler that F10 uses when the filter panel is visible.
Namespace DataEntry
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are declared WithEvents, so Handles clauses elsewhere in the partial class can
    ''' bind to their events.
    ''' </summary>
    Friend WithEvents Q8Column As DataGridViewTextBoxColumn
    Friend WithEvents Q9Column As DataGridViewTextBoxColumn
    Friend WithEvents Q10Column As DataGridViewTextBoxColumn
    Friend WithEvents GroupIdColumn As DataGridViewTextBoxColumn
    Friend WithEvents RefreshButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ExcelButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ConsRtButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents NQtyProdTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NQtyProdLabel As Label

    ''' <summary>
    ''' The flag decides where focus returns: the reports list when Active is True, otherwise the
    ''' entry list that matches the current layout.
    ''' </summary>
    Private Sub OnFormClosingShowPanels(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Global.App.Forms2.MainForm.Instance.MenuPanel.Visible = True
        If Active = True Then
            Global.App.Forms2.MainForm.Instance.ReportsMenu.ShowDropDown()
            Global.App.Forms2.MainForm.Instance.ReportsList.Select()
        Else
            Global.App.Forms2.MainForm.Instance.TransactionsMenu.ShowDropDown()
            Global.App.Forms2.MainForm.Instance.EntryMenu.ShowDropDown()
            If IsAltLayout = True Then
                Global.App.Forms2.MainForm.Instance.AltEntryList.Select()
            Else
                Global.App.Forms2.MainForm.Instance.EntryList.Select()
            End If
        End If

    End Sub


    ''' <summary>
    ''' F2, F3 and F4 mean add, edit and delete. The branches are tested top to bottom, so a visible
    ''' items grid panel takes priority over the results, details and buttons areas.
    ''' </summary>
    Private Sub OnFunctionKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            If ItemsGridPanel.Visible = True Then
                If PrintButton3.Enabled = True Then
                    PrepareNewRecord(sender, e)
                End If

            ElseIf ResultsPanel.Enabled = True And MainGrid2.Focused Then
                If SaveButton2.Enabled = True Then
                    OnAddClicked(sender, e)
                End If
            ElseIf DetailsPanel2.Enabled = True And SecondaryGrid.Focused Then
                If PrintButton2.Enabled = True Then
                    BeginAddDetail(sender, e)
                End If
            ElseIf ButtonsPanel.Visible = True And DetailsPanel.Enabled = True Then
                If FirstButton.Enabled = True Then
                    OnAddNew(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If ItemsGridPanel.Visible = True Then
                ' Edit and delete also need at least one row, so with an empty grid F3 and F4 do
                ' nothing here.
                If ItemsGrid.Rows.Count > 0 And DeleteButton2.Enabled = True Then
                    If DeleteButton2.Enabled = True Then
                        EditSelectedRow(sender, e)
                    End If
                End If
            ElseIf ResultsPanel.Enabled = True And MainGrid2.Focused Then
                If MainGrid2.Rows.Count > 0 And DeleteButton.Enabled = True Then
                    OnEditClicked(sender, e)
                End If
            ElseIf DetailsPanel2.Enabled = True And SecondaryGrid.Focused Then
                If SecondaryGrid.Rows.Count > 0 And ExportButton2.Enabled = True Then
                    BeginEditDetail(sender, e)
                End If
            ElseIf ButtonsPanel.Visible = True And DetailsPanel.Enabled = True Then
                If HistoryGrid.Rows.Count > 0 And LastButton.Enabled = True Then
                    OnEditRow(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If ItemsGridPanel.Visible = True Then
                If ItemsGrid.Rows.Count > 0 And AddButton.Enabled = True Then
                    ConfirmDeleteRecord(sender, e)
                End If
            ElseIf ResultsPanel.Enabled = True And MainGrid2.Focused Then
                If MainGrid2.Rows.Count > 0 And RefreshButton2.Enabled = True Then
                    OnDeleteClicked(sender, e)
                End If
            ElseIf DetailsPanel2.Visible = True Then
                If SecondaryGrid.Rows.Count > 0 And PreviewButton.Enabled = True Then
                    DeleteDetail(sender, e)
                End If
            ElseIf ButtonsPanel.Visible = True And DetailsPanel.Enabled = True Then
                If HistoryGrid.Rows.Count > 0 And SearchButton.Enabled = True Then
                    OnDeleteRow(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            ' F5 saves through the first of two areas whose panel and button are both enabled. If
            ' neither area qualifies, nothing happens.
            If MainPanel.Enabled = True And CancelButton.Enabled = True Then
                SaveRecord(sender, e)
            ElseIf FooterPanel2.Enabled = True And BrowseButton.Enabled = True Then
                SaveEntry(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F7 Then
            If SearchPanel.Visible = True And HeaderPanel.Visible = False Then
                ShowEntryPanel(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' A visible filter panel takes F10 before either buttons-panel case is considered.
            If FilterPanel.Visible = True Then
                HandleSaveClick(sender, e)
            ElseIf ButtonsPanel.Visible = True And Panel3.Visible = True Then
                If HeaderPanel.Enabled = True Then
                    OnSaveEntryClick(sender, e)
                Else
                    SaveOrCancelEdit(sender, e)
                End If
            ElseIf ButtonsPanel.Visible = True And Button1.Enabled = True Then
                If SearchPanel.Visible = True Then
                    SaveClick(sender, e)
                Else
                    OnReturnToList(sender, e)
                End If

            End If
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            ' The key is marked handled before being routed, so later key processing treats Escape
            ' and Alt+F4 as already consumed.
            e.Handled = True
            HandleSaveClick(sender, e)
        End If
    End Sub
End Class
End Namespace
