' Routes the entry form's keyboard shortcuts (F2–F12, Escape or Alt+F4, and Ctrl+R) to the same
' handlers the form's buttons and panels use. The target for each key is chosen by which panel is
' visible, and usually also by whether the matching button is visible and enabled, so a key only
' does what the current screen offers. Each handler gets the original sender and KeyEventArgs. The
' key tests form one ElseIf chain, so a keystroke runs at most one branch.
Imports System.Reflection.Emit
Imports System.Data.Common
Imports System.Runtime.Remoting.Contexts
Imports System.Windows.Forms.VisualStyles
Imports myGTOOL
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Management
Imports System.Security.Cryptography
Imports MessagingToolkit.Barcode
Imports MessagingToolkit.QRCode.Codec
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports mySWTOOL
Imports Newtonsoft.Json
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Firefox
Imports OpenQA.Selenium.Support.UI
Imports Excel = Microsoft.Office.Interop.Excel

Namespace App
Partial Public Class EntryForm
    Inherits Form

    ''' <summary>
    ''' Runs on every KeyDown of the form, and each F-key takes a different meaning depending on the
    ''' visible panel.
    ''' </summary>
    Private Sub HandleFunctionKeys(fc As Object, fd As KeyEventArgs) Handles Me.KeyDown

        ' Holding Alt while the search box has focus marks the key handled, but the method keeps
        ' going, so the F-key branches below still run.
        If fd.Alt And GetSearchBox().Focused = True Then
            fd.Handled = True
        End If

        ' While the grid panel is shown, F2 opens a new record. Otherwise it saves the entry.
        If fd.KeyCode = Keys.F2 Then
            If GetPanelGrid14().Visible Then
                If GetButton19().Enabled And GetButton19().Visible Then
                    OpenNewRecord(fc, fd)
                End If
            Else
                If GetNewEntryButton().Enabled And GetNewEntryButton().Visible Then
                    SaveClicked(fc, fd)
                End If
            End If

        ElseIf fd.KeyCode = Keys.F3 Then
            If GetPanelGrid14().Visible Then
                If GetButton20().Enabled And GetButton20().Visible Then
                    ' Editing needs at least one row in the grid, so an empty grid ignores F3.
                    If GetGrid15().Rows.Count > 0 Then
                        EditSelectedRecord(fc, fd)
                    End If

                End If
            Else
                If GetPanelOne().Visible Then
                    ' Opens Panel1 only when it is not already open. Escape closes it again,
                    ' because Panel1 is the first panel the Escape chain checks.
                    If GetStylishButton4().Visible And Not GetPanel1().Visible Then
                        ShowPanel(fc, fd)
                    End If
                Else
                    If GetEditEntryButton().Visible Then
                        If GetRecordsGrid().Rows.Count > 0 And GetEditEntryButton().Enabled Then
                            BeginEditRow(fc, fd)
                        End If
                    End If
                End If
            End If
            '▲----- F4
        ElseIf fd.KeyCode = Keys.F4 And Not fd.Alt And GetRemoveButton().Visible Then
            ' Alt+F4 never lands in this branch; the Escape branch below handles it.
            If GetEditorPanel().Visible And GetSubmitButton().Visible Then
                ' With the editor panel open, F4 submits the record. Otherwise it acts on the
                ' records grid, and only when the grid has rows and the remove button is enabled.
                SubmitRecordClick(fc, fd)
            Else
                If GetRecordsGrid().Rows.Count > 0 And GetRemoveButton().Enabled Then
                    GetGrid(fc, fd)
                End If
            End If
            '----- F5
        ElseIf fd.KeyCode = Keys.F5 Then
            If GetEditorPanel().Visible And get_StylishButtonTwo().Visible Then
                ReturnToListClick(fc, fd)
            Else
                If GetPanelTwo().Visible Then
                    ' While PanelTwo is visible, F5 does nothing.
                    Exit Sub
                Else
                    If GetButtonOne().Visible Then
                        ' The print panel opens only when Mode is Forms.BalanceTools.Choice01, so
                        ' other modes ignore F5 here.
                        If Mode = Forms.BalanceTools.Choice01 Then
                            ShowPrintPanel(fc, fd)
                        End If
                    End If
                End If
            End If
        ElseIf fd.Alt = False And fd.KeyCode = Keys.F7 Then

            ' Alt+F7 never reaches this branch, because the ElseIf requires Alt to be False.
            If GetPanelOne().Visible Then
                If GetStylishButtonOne().Visible Then
                    ShowPreviewPanel(fc, fd)
                End If
            Else
                If GetButtonThree().Visible Then
                    EnterEditMode(fc, fd)
                End If
            End If

            '▲----- F8
        ElseIf fd.KeyCode = Keys.F8 Then
            If GetEditorPanel().Visible And get_StylishButtonOne().Visible Then
                OnEditRequested(fc, fd)
            ElseIf GetPanel5().Visible = False Then
                If GetSelectionPanel().Visible Then
                    ConfirmAndSave(fc, fd)
                Else
                    If GetActionPanel().Enabled And GetProcessButton().Visible Then
                        ' Processing needs at least one checked row. With none checked, F8 shows a
                        ' message box instead of clicking the button.
                        If CountCheckedRows() > 0 Then
                            GetProcessButton().PerformClick()
                        Else
                            MsgBox(Localization.StringTable.GetString1017(), vbOKOnly)
                        End If
                    End If
                End If
            Else
                If fd.KeyCode = Keys.F8 Then
                    ShowCellEditor(fc, fd)
                End If
            End If
            '▲----- F9
        ElseIf fd.KeyCode = Keys.F9 Then

            ' In the editor, F9 saves the record. Outside it, F9 clicks the print button, but only
            ' while the action panel is enabled.
            If GetEditorPanel().Visible And GetSaveRecordButton().Visible Then
                SaveRecordClick(fc, fd)
            ElseIf GetPrintButton().Visible Then
                If GetActionPanel().Enabled Then
                    GetPrintButton().PerformClick()
                End If
            End If
        ElseIf fd.KeyCode = Keys.F10 Then

            If GetEditorPanel().Visible Then
                If GetSummaryButton().Visible Then
                    ShowSummaryClick(fc, fd)
                End If
            Else
                ' F10 shows the list when the records grid is hidden. When the grid is visible,
                ' F10 exports if Panel5 is shown and the grid-14 panel is hidden, and closes the
                ' entry in every other case.
                If GetRecordsGrid().Visible = False Then
                    ShowListClick(fc, fd)
                Else
                    If GetPanel5().Visible And GetPanelGrid14().Visible = False Then
                        OnExportClick(fc, fd)
                    Else
                        CloseEntryClick(fc, fd)
                    End If
                End If
            End If


        ElseIf fd.KeyCode = Keys.F11 Then
            If GetEditorPanel().Visible And GetStylishButton3().Visible Then
                PrintReport(fc, fd)
            Else
                ' Outside the editor, F11 flips the active checkbox each time it is pressed.
                get_ActiveCheckBox().Checked = Not get_ActiveCheckBox().Checked
            End If
            '▲----- F12
        ElseIf fd.KeyCode = Keys.F12 Then
            If GetEditorPanel().Visible And GetOpenItemButton().Visible Then
                OnOpenItemClick(fc, fd)
            End If
            '▲----- Esc
        ElseIf fd.KeyCode = Keys.Escape Or fd.Alt And fd.KeyCode = Keys.F4 Then
            ' And binds tighter than Or, so this branch catches Escape alone or Alt together with
            ' F4.
            fd.Handled = True
            ' Panels are tested from the most nested outward, so each press closes only the first
            ' visible one. For example, with both Panel1 and the editor open, the first press
            ' hides only Panel1.
            If GetPanel1().Visible Then
                HidePanel(fc, fd)
            ElseIf GetGridPanel().Visible Then
                OnHideGridClick(fc, fd)
            ElseIf ThirdPanel().Visible Then
                ConfirmSave(fc, fd)
            ElseIf GetContentPanel().Visible Then
                BackToMainPanel(fc, fd)
            ElseIf get_PanelMain().Visible Then
                OnModeToggled(fc, fd)
            ElseIf get_DetailsPanel().Visible Then
                ApplyQuantityClick(fc, fd)
            ElseIf GetEditorPanel().Visible Then
                ' Any pending changes reload the grid before the editor closes, so the list
                ' reflects them.
                If PendingCount > 0 Then
                    ReloadGrid()
                End If
                OnCloseClick(fc, fd)

            ElseIf GetSelectionPanel().Visible Then
                ReturnToSelection(fc, fd)
            ElseIf GetActionPanel().Enabled Or GetPanel5().Visible Then
                CloseEntryClick(fc, fd)
            ElseIf GetPanelGrid14().Visible Then
                CancelEdit(fc, fd)


            End If


        ElseIf fd.Control And fd.KeyCode = Keys.R Then
            ' Ctrl+R moves focus to the search box, but only inside the editor and only while the
            ' search box is enabled.
            If GetEditorPanel().Visible Then
                If GetSearchBox().Enabled Then
                    GetSearchBox().Focus()
                End If

            End If
        End If
    End Sub

End Class
End Namespace
