' Holds the control fields of a bill entry form and two event handlers that link it to the main
' window's menu and give it function-key shortcuts. On closing, the form shows the main window's
' top menu strip again. Unless a closing flag is set, it also reopens the reports drop-down and
' selects one of two report items according to Mode. Key presses go to the form's click handlers,
' or to PerformClick on its buttons: first to the main panel when it is enabled, otherwise to the
' detail panel. Each shortcut also checks the target button's Enabled state and, for row actions,
' that the grid has rows.
Imports mySWTOOL
Imports App.Forms
Imports App.Forms2

Namespace Reports
Partial Public Class BillEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets any Handles clause on these controls stay bound to their events even when
    ''' the field is reassigned.
    ''' </summary>
    Friend WithEvents ActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FilterCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ReferenceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocationColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OwnerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReferenceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpDetailBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpTipBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpNoteBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents HelpLabel As System.Windows.Forms.Label
    Friend WithEvents ValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScoreColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RankColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LevelColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RegionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BranchColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CategoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubcategoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModelColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VersionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LotColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GradeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WeightColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VolumeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChannelColumn As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' The top menu strip is made visible in every case; only the drop-down step below depends on
    ''' the closing flag.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        MainForm.Instance.TopMenuStrip.Visible = True
        ' When DataHelpers.IsClosing is True, only the menu strip is restored and no drop-down is
        ' opened or item selected.
        If Not DataHelpers.IsClosing Then
            MainForm.Instance.ReportsMenuItem.ShowDropDown()
            ' A Mode equal to BalanceTools.Choice34 selects InvoiceReportMenuItem; any other value
            ' selects BillReportMenuItem.
            If Mode = BalanceTools.Choice34 Then MainForm.Instance.InvoiceReportMenuItem.Select() Else MainForm.Instance.BillReportMenuItem.Select()
        End If
    End Sub
    ''' <summary>
    ''' From F2 to F9, each key tests MainPanel.Enabled first, so while the main panel is enabled
    ''' the detail-side actions cannot be reached from the keyboard. The detail branch needs the
    ''' detail controls to be visible and enabled.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' F2 has no row-count check, unlike F3, F4 and F8, so it also fires on an empty grid as
        ' long as the Add or New button is enabled.
        If e.KeyCode = Keys.F2 Then
            If MainPanel.Enabled Then
                If AddButton.Enabled Then
                    Call OnAddClick(sender, e)
                End If
            ElseIf DetailPanel.Visible And DetailBox.Enabled Then
                If NewButton.Enabled Then
                    Call OnNewClick(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If MainPanel.Enabled Then
                ' The row-count guard stops edit from being invoked when MainGrid has no rows; the
                ' detail side checks DetailGrid the same way.
                If MainGrid.Rows.Count > 0 And EditButton.Enabled Then
                    Call OnEditClick(sender, e)
                End If
            ElseIf DetailPanel.Visible And DetailBox.Enabled Then
                If DetailGrid.Rows.Count > 0 And DetailEditButton.Enabled Then
                    Call OnEditClick2(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            ' Alt is excluded because this branch is tested before the Escape branch; without the
            ' exclusion, Alt+F4 would run delete instead of cancel.
            If MainPanel.Enabled Then
                If MainGrid.Rows.Count > 0 And DeleteButton.Enabled Then
                    Call OnDeleteClick(sender, e)
                End If
            ElseIf DetailPanel.Visible And DetailBox.Enabled Then
                If DetailGrid.Rows.Count > 0 And DetailDeleteButton.Enabled Then
                    Call OnDeleteClick2(sender, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.F8 Then
            If MainPanel.Enabled Then
                If MainGrid.Rows.Count > 0 And PreviewButton.Enabled Then
                    ' Preview goes through PerformClick, so the button's own Click handling runs
                    ' rather than a direct method call.
                    PreviewButton.PerformClick()
                End If
            ElseIf DetailPanel.Visible And DetailBox.Enabled Then
                If DetailGrid.Rows.Count > 0 And DetailPreviewButton.Enabled Then
                    DetailPreviewButton.PerformClick()
                End If
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If MainPanel.Enabled Then
                If MainPanel.Enabled Then
                    ' F9 refreshes the main view; on the detail side it triggers SearchButton
                    ' instead.
                    RefreshButton.PerformClick()
                End If
            ElseIf DetailBox.Visible And DetailBox.Enabled Then
                SearchButton.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 does not depend on any Enabled state. EntryPanel takes precedence over
            ' DetailPanel, and when neither is visible it cancels just as Escape does.
            If EntryPanel.Visible Then
                Call OnSaveClick2(sender, e)
            ElseIf DetailPanel.Visible Then
                Call OnSaveClick(sender, e)
            Else
                Call OnCancelClick(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            ' Setting Checked raises CheckedChanged, so any filtering tied to that event runs as
            ' for a mouse toggle.
            If DetailPanel.Visible Then FilterCheckBox.Checked = Not FilterCheckBox.Checked
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            ' The key is marked handled before cancelling; Escape and Alt+F4 share this one cancel
            ' path, and OnCancelClick receives the KeyEventArgs as its event arguments.
            e.Handled = True
            Call OnCancelClick(sender, e)
        End If
    End Sub

End Class
End Namespace
