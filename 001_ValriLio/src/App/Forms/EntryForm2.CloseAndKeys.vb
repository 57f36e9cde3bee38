' Reopening the right main-form menu when this entry form closes, and routing function keys to
' whichever of the form's panels is active. The closing handler shows the main window's tool panel
' again. Unless DataHelpers.gbJOBK is set, it opens a main-form menu and selects an item chosen
' from FocusStep and CallerForm, then clears FocusStep. The key handler maps F2 to F11 and Escape
' to actions, testing panels in a fixed order: RecordsPanel first, then the BIGPRICN layout, then
' the Get panels. Most actions fire only when the matching button is enabled and, for row actions,
' the grid holds rows.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports iTextSharp.text
Imports iTextSharp.text.html
Imports iTextSharp.text.pdf
Imports iTextSharp.text.xml
Imports System.ComponentModel
Imports mySWTOOL.melraRel
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports Microsoft.Office.Interop
Imports Localization
Namespace App.Forms
Partial Public Class EntryForm2
    Inherits Form

    ''' <summary>
    ''' Compared with BalanceTools.Choice33 on close. That value selects the "Head" menu items, and
    ''' any other value selects the plain items.
    ''' </summary>
    Public CallerForm As Integer

    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Global.App.Forms2.MainForm.Instance.ToolPanel.Visible = True
        ' With gbJOBK set, no menu is opened or selected. Only the tool panel and FocusStep reset
        ' still happen.
        If Not DataHelpers.gbJOBK Then
            ' FirstStep leads to the voucher item and SecondStep to the return item. Any other
            ' FocusStep value, including zero, falls through to the register menu.
            If FocusStep = FirstStep Then
                Global.App.Forms2.MainForm.Instance.VoucherMenu.ShowDropDown()
                If CallerForm = BalanceTools.Choice33 Then
                    Global.App.Forms2.MainForm.Instance.VoucherHeadItem.Select()
                Else : Global.App.Forms2.MainForm.Instance.VoucherItem.Select()
                End If
            ElseIf FocusStep = SecondStep Then
                Global.App.Forms2.MainForm.Instance.VoucherMenu.ShowDropDown()
                If CallerForm = BalanceTools.Choice33 Then
                    Global.App.Forms2.MainForm.Instance.ReturnHeadItem.Select()
                Else
                    Global.App.Forms2.MainForm.Instance.ReturnItem.Select()
                End If
            Else
                Global.App.Forms2.MainForm.Instance.RegisterMenu.ShowDropDown()
                If CallerForm = BalanceTools.Choice33 Then
                    Global.App.Forms2.MainForm.Instance.RegisterHeadItem.Select()
                Else : Global.App.Forms2.MainForm.Instance.RegisterItem.Select()
                End If
            End If
        End If
        ' Runs whether or not gbJOBK is set, so the next close starts from zero unless FocusStep
        ' is assigned again.
        FocusStep = 0
    End Sub

    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            ' Because the panel checks are chained with ElseIf, an enabled RecordsPanel takes
            ' every key for itself even when the BIGPRICN layout is also visible.
            If RecordsPanel.Enabled = True Then
                If EditButton.Enabled = True Then InitializeForm(sender, e)
            ElseIf BIGPRICN_layout.Visible = True And BIG_PRICN_details.Enabled = True Then
                If Big_pricn_edit_butt.Enabled = True Then StartNewRecord(sender, e)
            ElseIf GetOptionsPanel.Enabled = True Then
                If GetOkButton.Enabled = True Then ResetForm(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If RecordsPanel.Enabled = True Then
                ' VB's And is not short-circuiting, so both the row count and the button state are
                ' read. Here both are plain property reads.
                If RecordsGrid.Rows.Count > 0 And DeleteButton.Enabled = True Then BeginEdit(sender, e)
            ElseIf BIGPRICN_layout.Visible = True And BIG_PRICN_details.Enabled = True Then
                If DGv_BIGPRICN.Rows.Count > 0 And Big_pricn_Refresh_butt.Enabled = True Then StartEditRecord(sender, e)
            ElseIf GetOptionsPanel.Enabled = True Then
                If GetResultsGrid.Rows.Count > 0 And GetBackButton.Enabled = True Then BeginEdit2(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F4 And e.Alt = False Then
            If RecordsPanel.Enabled = True Then
                If RecordsGrid.Rows.Count > 0 And RefreshButton.Enabled = True Then
                    DeleteRecord2(sender, e)
                End If
            ElseIf BIGPRICN_layout.Visible = True And BIG_PRICN_details.Enabled = True Then
                If DGv_BIGPRICN.Rows.Count > 0 And Big_pricn_main_close_butt.Enabled = True Then
                    DeleteRecord(sender, e)
                End If
            ElseIf GetOptionsPanel.Enabled = True Then
                If GetResultsGrid.Rows.Count > 0 And GetNextButton.Enabled = True Then
                    DeleteCurrentRecord(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            If JOBK_CLOSE_butt.Visible = True And JOBK_CLOSE_butt.Enabled = True Then EditSelectedRow(sender, e)
        ElseIf e.KeyCode = Keys.F6 Then
            If BIGPRICN_layout.Visible = True And BIG_PRICN_details.Enabled = True Then
            End If
        ElseIf e.KeyCode = Keys.F8 Then
            If RecordsPanel.Enabled = True Then
                If RecordsGrid.Rows.Count > 0 And SaveButton.Enabled = True Then SaveButton.PerformClick()
            ElseIf BIGPRICN_layout.Visible = True And BIG_PRICN_details.Enabled = True Then
                If DGv_BIGPRICN.Rows.Count > 0 And Big_pricn_delete_butt.Enabled = True Then Big_pricn_delete_butt.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If RecordsPanel.Enabled = True Then
                If RecordsPanel.Enabled = True Then
                    ' The query is rebuilt only when queryStr differs from the target text, so
                    ' conditions already set survive repeated F9 presses. The refresh click still
                    ' runs every time.
                    If ToolModule.queryStr <> StringTable.CachedString29085() Then
                        ToolModule.ClearAllConditions()
                        ToolModule.queryStr = StringTable.CachedString29085()
                        ToolModule.SetQryFld4Grid(RecordsGrid)
                    End If
                    CancelButton.PerformClick()
                End If
            ElseIf BIG_PRICN_details.Visible = True And BIG_PRICN_details.Enabled = True Then
                ' The target query joins PeriodId and _currentId. If either changes between
                ' presses, the old conditions are cleared and the query fields are rebound to
                ' DGv_BIGPRICN.
                If ToolModule.queryStr <> (StringTable.GetString14524() & PeriodId & StringTable.StringAt7263() & _currentId) Then
                    ToolModule.ClearAllConditions()
                    ToolModule.queryStr = StringTable.GetString14524() & PeriodId & StringTable.StringAt7263() & _currentId
                    ToolModule.SetQryFld4Grid(Me.DGv_BIGPRICN)
                End If
                Big_pricn_All_refresh_butt.PerformClick()
            ElseIf GetToolbarPanel.Visible = True Then
                ShowGridPanel(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' The Exit Sub after SaveCurrentRow stops a visible toolbar panel from also triggering
            ' the grid, Jobk or BIGPRICN saves below.
            If GetToolbarPanel.Visible = True Then SaveCurrentRow(sender, e) : Exit Sub
            If GetGridPanel.Visible = True Then
                SaveRecord(sender, e)
            ElseIf Jobk_layout.Visible = True Then
                SaveRecord2(sender, e)
            ElseIf BIGPRICN_layout.Visible = True Then
                OnSaveClick(sender, e)
            Else : HandleBackClick(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            If BIGPRICN_layout.Visible = True Then
                ' Each F11 press flips the add button between checked and unchecked.
                Big_pricn_add_butt.Checked = Not Big_pricn_add_butt.Checked
            End If
        ElseIf e.KeyCode = Keys.Escape Or e.Alt = True And e.KeyCode = Keys.F4 Then
            ' The key is marked handled before HandleBackClick runs.
            e.Handled = True
            HandleBackClick(sender, e)
        End If
    End Sub

End Class
End Namespace
