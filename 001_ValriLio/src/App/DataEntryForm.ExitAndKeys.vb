' Handles the keyboard and close-button behaviour of the data-entry form. The close handler checks
' the form's panels in a fixed priority order and hands the first visible one to its own hide or
' reset routine, so that each click unwinds one layer; the form itself closes only when none of
' them is showing. The grid key handler maps Alt+F7, Enter, Tab and Space to a column total,
' starting an edit, toggling the row's checkbox and loading the selected record.
Imports App.Forms.DataHelpers
Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the key code is passed on, so DataHelpers.HandleKeyCode never sees the Alt, Ctrl or
    ''' Shift state of the key press.
    ''' </summary>
    Private Sub HandleKeyDown2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.HandleKeyCode(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' The If/Else chain ends at the first visible panel, so one click acts on exactly one panel;
    ''' reordering the checks changes which panel a click closes when several are visible at once.
    ''' </summary>
    Private Sub HandleCloseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetDetailPanel2.Visible = True Then
            GetDetailPanel2.Visible = False
        Else
            If GetResultsGrid.Visible = True Then
                HideEditPanel2(sender, e)
            Else
                If GetListPanel2.Visible = True Then
                    ResetEditState(sender, e)
                Else
                    If GetPanelGrid.Visible = True Then
                        FinishSelection(sender, e)
                    Else
                        If GetItemsPanel.Visible = True Then
                            HideLookupPanel(sender, e)
                        Else
                            If Hanmuc_Collapse.Visible = True Then
                                RestoreEditState(sender, e)
                            Else
                                If GetHeaderPanel.Visible = True Then
                                    HideEditPanel(sender, e)
                                Else
                                    ' Both branches test NgungGia_Collapse, and the button that is
                                    ' enabled picks the action. If both buttons are enabled,
                                    ' ResetEditMode wins; if neither is, the check falls through
                                    ' to MTNB_Collapse.
                                    If NgungGia_Collapse.Visible And Btn_suabangiaHang.Enabled = True Then
                                        ResetEditMode(sender, e)
                                    Else
                                        If NgungGia_Collapse.Visible And Btn_huybangiaHang.Enabled = True Then
                                            SaveRecord2(sender, e)
                                        Else
                                            If MTNB_Collapse.Visible = True Then
                                                HideEditPanel3(sender, e)
                                            Else
                                                If EntryPanel.Visible = True Then
                                                    OnCancelClicked(sender, e)
                                                Else
                                                    If GetFooterPanel.Visible = True Then
                                                        ResetEntryState(sender, e)
                                                    Else
                                                        If LSSD_Collapse.Visible = True Then
                                                            OnCodeValidated(sender, e)
                                                        Else
                                                            If Popup_Collapse.Visible = True Then
                                                                HidePopupPanel(sender, e)
                                                            Else
                                                                ' With Panel1 showing, the user is asked a Yes/No
                                                                ' question: Yes saves through SaveClicked and No
                                                                ' clears through ResetForm, and in both cases the
                                                                ' form stays open.
                                                                If Panel1.Visible = True Then
                                                                    Dim Result As Boolean = True
                                                                    Result = IIf(MsgBox(Localization.StringTable.LocalizedText7672, MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
                                                                    If Result = True Then
                                                                        SaveClicked(sender, e)
                                                                    Else
                                                                        ResetForm()
                                                                    End If
                                                                Else
                                                                    ' Reached only when every panel tested above is
                                                                    ' hidden.
                                                                    Close()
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
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub HandleGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' An empty grid ignores every key handled here, so the later branches can rely on rows
        ' existing.
        If DataGrid1.Rows.Count > 0 Then
            If e.Alt And e.KeyCode = Keys.F7 Then
                ' The Alt+F7 total is offered only while totalresult is False.
                If totalresult = False Then
                    Dim total As Double = 0
                    Dim c As Integer = 0
                    Try
                        For c = 0 To Me.DataGrid1.RowCount - 1
                            ' DBNull cells are skipped, and every other value goes through Val,
                            ' which reads the leading number of the text and treats non-numeric
                            ' text as 0. For example, cells 5, DBNull and "2.5" give 7.5, and a
                            ' cell holding "12abc" adds 12.
                            If Not IsDBNull(Me.DataGrid1.Item(Me.DataGrid1.CurrentCell.ColumnIndex, c).Value) Then total = total + Val(Me.DataGrid1.Item(Me.DataGrid1.CurrentCell.ColumnIndex, c).Value)
                        Next c
                        ' If anything throws while summing or building the message, the empty
                        ' Catch means no total is shown at all.
                        MsgBox(Localization.StringTable.LazyString2192 + Me.DataGrid1.Columns(Me.DataGrid1.CurrentCell.ColumnIndex).HeaderText + Localization.StringTable.CachedText1521 + CStr(total))
                    Catch ex As Exception

                    End Try
                End If
            Else
                If e.KeyCode = Keys.Enter Then
                    ' Enter starts an edit only while Button4 is enabled; otherwise the key is
                    ' left unhandled for the grid.
                    If Button4.Enabled = True Then
                        e.Handled = True
                        BeginEditRecord(sender, e)
                    End If
                Else
                    If e.KeyCode = Keys.Tab Then
                        ' If Tab is pressed on the checkbox column itself, the selection moves to
                        ' the GetColumn37 cell of the same row. The checkbox is toggled whichever
                        ' column was current.
                        If Me.DataGrid1.CurrentCell.ColumnIndex = Me.DataGrid1.Columns(GetCheckBoxColumn1.Name).Index Then
                            Me.DataGrid1.CurrentRow.Cells(GetColumn37.Name).Selected = True
                        End If
                        Me.DataGrid1.CurrentRow.Cells(GetCheckBoxColumn1.Name).Value = Not Me.DataGrid1.CurrentRow.Cells(GetCheckBoxColumn1.Name).Value
                        e.Handled = True
                    Else
                        If e.KeyCode = Keys.Space Then
                            ' Space is not marked handled, so the grid's own handling of the key
                            ' still runs after LoadSelectedRecord.
                            If GetActionButton.Enabled = True Then LoadSelectedRecord(sender, e)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
End Class
End Namespace
