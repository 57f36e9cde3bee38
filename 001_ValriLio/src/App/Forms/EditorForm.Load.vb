' Sets up the editor form when it loads, routes keyboard shortcuts according to which panel is
' showing, and on close hands focus back to a matching menu in the main window.
' ReportHelpers.CurrentReportType drives choices at every stage: load reads it to lay out controls
' and to decide whether to skip the dialog, and closing reads it before resetting it to 0.
' CallerForm is disabled during load and re-enabled on close, unless the report viewer is set to
' close on exit. Load runs LoadSettings, RefreshMenuState and InitializeToolbar before
' OnPanelVisibleChanged and any RunSelectedAction call.
Namespace App.Forms
Partial Public Class EditorForm
    Inherits Form

    Friend WithEvents GetHfPgUnitPrnCheckBox As CheckBox
    Friend WithEvents GetPrevBalCheckBox As CheckBox
    ''' <summary>
    ''' The form that opened the editor. Load disables it and closing re-enables it. When it is
    ''' Nothing, neither step touches any form.
    ''' </summary>
    Public CallerForm As Form
    ''' <summary>
    ''' Callers may set this before load, and load also forces it True for a fixed list of report
    ''' types. When True, the form runs its actions directly instead of showing itself.
    ''' </summary>
    Public SkipDialog As Boolean

    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' For these four report types the toolbar is restored even when SuppressMenuReturn is set.
        ' Slot30 and Slot34 restore it only inside the menu-return branch below.
        If ReportHelpers.CurrentReportType = ReportHelpers.Slot26 Or ReportHelpers.CurrentReportType = ReportHelpers.Slot24 Or ReportHelpers.CurrentReportType = ReportHelpers.Slot25 Or ReportHelpers.CurrentReportType = ReportHelpers.Slot11 Then App.Forms2.MainForm.MainWindow.Toolbar.Visible = True
        ' When SuppressMenuReturn is set, the only remaining steps are the toolbar line above, the
        ' report-type reset and the caller/viewer handling.
        If Not DataHelpers.SuppressMenuReturn Then
            If ReportHelpers.CurrentReportType = ReportHelpers.Slot30 Then
                App.Forms2.MainForm.MainWindow.Toolbar.Visible = True
                App.Forms2.MainForm.MainWindow.ReportsMenu.ShowDropDown()
                App.Forms2.MainForm.MainWindow.ReportsMenuItem.Select()
            ElseIf ReportHelpers.CurrentReportType = ReportHelpers.Slot26 Then
                App.Forms2.MainForm.MainWindow.LedgerMenu.ShowDropDown()
                App.Forms2.MainForm.MainWindow.LedgerMenuItem1.Select()
            ElseIf ReportHelpers.CurrentReportType = ReportHelpers.Slot24 Then
                App.Forms2.MainForm.MainWindow.LedgerMenu.ShowDropDown()
                App.Forms2.MainForm.MainWindow.LedgerMenuItem2.Select()
            ElseIf ReportHelpers.CurrentReportType = ReportHelpers.Slot25 Then
                App.Forms2.MainForm.MainWindow.LedgerMenu.ShowDropDown()
                App.Forms2.MainForm.MainWindow.LedgerMenuItem3.Select()
            ElseIf ReportHelpers.CurrentReportType = ReportHelpers.Slot11 Then
                App.Forms2.MainForm.MainWindow.LedgerMenu.ShowDropDown()
                App.Forms2.MainForm.MainWindow.LedgerMenuItem4.Select()
            ElseIf ReportHelpers.CurrentReportType = ReportHelpers.Slot34 Then
                App.Forms2.MainForm.MainWindow.Toolbar.Visible = True
                App.Forms2.MainForm.MainWindow.OtherMenu.ShowDropDown()
                App.Forms2.MainForm.MainWindow.OtherMenuItem.Select()
            End If
        End If
        ' The reset comes after the branches because they read the value. The next load sees 0
        ' unless the report type is set again.
        ReportHelpers.CurrentReportType = 0
        ' If the viewer closes, the caller is not re-enabled on this path.
        If App.Forms2.MainForm.ReportViewer.CloseOnExit Then
            App.Forms2.MainForm.ReportViewer.Close()
        Else
            If Not IsNothing(CallerForm) Then CallerForm.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Keys go to the first visible panel in this order: selection, preview options, preview,
    ''' editor, range, option. If several panels are visible, the earliest one wins.
    ''' </summary>
    Private Sub OnKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If SelectionPanel.Visible Then
            ' And binds tighter than Or, so this reads Escape or F6 or (Alt and F4). The F10
            ' branch leaves e.Handled unset.
            If e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F6 Or e.Alt And e.KeyCode = Keys.F4 Then
                e.Handled = True
                OnExitClick(sender, e)
            ElseIf e.KeyCode = Keys.F10 Then
                RunSelectedAction(sender, e)
            End If
        ElseIf PreviewOptionsPanel.Visible Then
            If e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F10 Or e.Alt And e.KeyCode = Keys.F4 Then
                e.Handled = True
                OnPreviewBackClick(sender, e)
            End If
        ElseIf PreviewPanel.Visible Then
            If e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F10 Or e.Alt And e.KeyCode = Keys.F4 Then
                e.Handled = True
                OnPrintPreviewBackClick(sender, e)
            ElseIf e.KeyCode = Keys.F8 Then
                ShowPrintPreview(sender, e)
            End If
        ElseIf EditorPanel.Visible Then
            ' The editor panel has two modes. While the header panel is hidden, the main editing
            ' shortcuts apply. While it is shown, the keys only close it.
            If Not GetHeaderPanel.Visible Then
                Select Case e.KeyCode
                    Case Keys.Return
                        RunSelectedAction()
                    Case Keys.F2
                        HandlePrintClick(sender, e)
                    Case Keys.F3
                        ' Each shortcut checks the Enabled state of its matching control, so the
                        ' keyboard cannot run a command the UI has disabled.
                        If GetOptionFive.Enabled Then HandlePrintPreviewClick(sender, e)
                    Case Keys.F4
                        If e.Alt Then
                            e.Handled = True
                            OnCancelClick(sender, e)
                        ElseIf GetOptionSix.Enabled Then
                            OnInsertHeaderClick(sender, e)
                        End If
                    Case Keys.F5
                        If GetOptionFour.Enabled Then OnFindReplaceOpened(sender, e)
                    Case Keys.F6
                        If GetOptionEight.Enabled Then OnSaveAsClick(sender, e)
                    ' F7, F9 and F11 match a case but run nothing.
                    Case Keys.F7
                    Case Keys.F8
                        If ClickRadio.Enabled Then SaveDocument(sender, e)
                    Case Keys.Escape, Keys.F10
                        e.Handled = True
                        OnCancelClick(sender, e)
                    Case Keys.F11
                    Case Keys.F9
                End Select
            ElseIf GetHeaderPanel.Visible Then
                Select Case e.KeyCode
                    Case Keys.F4
                        If e.Alt Then
                            e.Handled = True
                            HideFindPanel(sender, e)
                        End If
                    Case Keys.Escape, Keys.F6
                        e.Handled = True
                        HideFindPanel(sender, e)
                    Case Keys.F10
                        e.Handled = True
                        OnFindPanelCloseClick(sender, e)
                End Select
            End If
        ElseIf RangePanel.Visible Then
            Select Case e.KeyCode
                Case Keys.F4
                    If e.Alt Then
                        e.Handled = True
                        OnBackToMainClick(sender, e)
                    End If
                Case Keys.Escape, Keys.F6
                    e.Handled = True
                    OnBackToMainClick(sender, e)
                Case Keys.F10
                    e.Handled = True
                    OnRangeChanged(sender, e)
            End Select
        ElseIf OptionPanel.Visible Then
            Select Case e.KeyCode
                Case Keys.F1
                    OpenHelp(sender, e)
                Case Keys.F4
                    If e.Alt Then
                        e.Handled = True
                        ToggleView(sender, e)
                    End If
                Case Keys.Escape, Keys.F6
                    e.Handled = True
                    ToggleView(sender, e)
                Case Keys.F10
                    e.Handled = True
                    PrintDocument(sender, e)
            End Select
        End If
    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Hidden first so the layout changes below happen off screen. The form is shown again only
        ' on the non-skip path.
        Me.Hide()
        ' In large view the form, the preview panel and the browser each grow by 100 pixels, and
        ' both labels move down by the same amount before centering. Otherwise ArrangeChildForm
        ' positions the form.
        If App.Forms2.MainForm.LargeView.Visible Then
            Me.Height += 100
            PreviewPanel.Height += 100
            BrowserView.Height += 100
            GetPreviewLabel.Top += 100
            GetPageLabel.Top += 100
            CenterToScreen()
        Else
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        End If
        ' Any exception here is swallowed, which leaves the checkbox visibility as it was.
        Try
            If ReportHelpers.CurrentReportType = ReportHelpers.Slot4 Then GetHfPgUnitPrnCheckBox.Visible = IIf(App.Forms2.MainForm.StatementForm.HfPgUnitPrnCheckBox.Checked, True, False)
        Catch ex As Exception
        End Try
        If Not IsNothing(CallerForm) Then CallerForm.Enabled = False
        GetLoadProgress.Maximum = 400
        LoadSettings()
        RefreshMenuState()
        InitializeToolbar()
        If ReportHelpers.CurrentReportType = ReportHelpers.Slot4 Then
            If App.Forms2.MainForm.TrialForm.Visible Then
                CheckRadio.Visible = True
                SecondCheckRadio.Visible = True
            End If
            If App.Forms2.MainForm.StatementForm.Visible Or App.Forms2.MainForm.LedgerForm.Visible Then
                If App.Forms2.MainForm.StatementForm.ReportMode = App.Forms2.MainForm.StatementForm.ModeSummary Or App.Forms2.MainForm.StatementForm.ReportMode = App.Forms2.MainForm.StatementForm.ModeDetail Then
                    ' This moves the panel left by half its width. For example, Left 300 and Width
                    ' 200 give Left 200, and the second panel then sits at 200 + 200 + 5 = 405.
                    ' With an odd width such as 201 the result is 199.5, which CInt rounds to
                    ' even, giving 200.
                    SelectionPanel.Left = CInt(SelectionPanel.Left - SelectionPanel.Width / 2)
                    SecondOptionPanel.Left = SelectionPanel.Right + 5
                End If
            End If
        End If
        OnPanelVisibleChanged(sender, e)
        Select Case ReportHelpers.CurrentReportType
            ' For these report types the dialog is always skipped, whatever the caller set.
            Case ReportHelpers.Slot28, ReportHelpers.Slot56, ReportHelpers.Slot24, ReportHelpers.Slot25, ReportHelpers.Slot26, ReportHelpers.Slot11, ReportHelpers.Slot23, ReportHelpers.Slot30, ReportHelpers.Slot29, ReportHelpers.Slot31, ReportHelpers.Slot37, ReportHelpers.Slot36
                SkipDialog = True
        End Select
        TwelfthOptionCheck.Enabled = False
        ' On the skip path RunSelectedAction runs twice: first with sender and e, then through its
        ' parameterless overload once an option is checked. For Slot4 that option is
        ' SecondCheckRadio, checked before the first call. For every other type GetOptionSeven is
        ' checked between the two calls. Focus then goes to the browser, and the form itself is
        ' never shown here.
        If SkipDialog Then
            If ReportHelpers.CurrentReportType = ReportHelpers.Slot4 Then SecondCheckRadio.Checked = True
            RunSelectedAction(sender, e)
            If ReportHelpers.CurrentReportType <> ReportHelpers.Slot4 Then GetOptionSeven.Checked = True
            RunSelectedAction()
            Me.Focus()
            BrowserView.Focus()
        Else
            MyBase.Show()
        End If
        ' This runs after both paths. In restricted or read-only mode the note, info panel,
        ' labels, browser context menu and eighth action button are all hidden.
        If DataHelpers.RestrictedMode Or DataHelpers.ReadOnlyMode Then
            GetNoteLabel.Visible = False
            InfoPanel.Visible = False
            GetPageLabel.Visible = False
            GetPreviewLabel.Visible = False
            BrowserView.IsWebBrowserContextMenuEnabled = False
            EighthActionButton.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A height of 0 means the current height is kept, so this method cannot set the height to
    ''' zero.
    ''' </summary>
    Private Sub SetTopAndHeight(ByVal top As Integer, Optional ByVal height As Integer = 0)
        Me.Top = top
        If height <> 0 Then Me.Height = height
    End Sub
End Class
End Namespace
