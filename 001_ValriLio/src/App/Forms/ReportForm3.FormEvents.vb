' Drives a report form that picks one of three report builders by matching CurrentMode against PL,
' BL and TRL. Load sets the title and button visibility per mode, then shows the form. The F10 key
' builds the entries into the grid through LoadEntries. F8 hands the form to
' ReportHelpers.ShowReportForm. Escape steps back through the detail panel, the grid and the entry
' panel before closing. Closing either re-enables the visible caller form or restores the main
' menu at the item matching the mode.
Namespace App.Forms
Partial Public Class ReportForm3
    Inherits System.Windows.Forms.Form

    Public ReadOnly PL As Object
    Public ReadOnly BL As Object
    Public ReadOnly TRL As Object
    Dim ShowInGrid As Boolean
    Dim Totals As Object

    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When a caller form is still visible, control returns to it. Otherwise the menu bar is
        ' shown again with the Reports dropdown open at the entry for this mode.
        If App.Forms2.MainForm.CallerForm.Visible Then
            App.Forms2.MainForm.CallerForm.Enabled = True
        Else
            App.Forms2.MainForm.Instance.MenuBar.Visible = True
            App.Forms2.MainForm.Instance.ReportsMenu.ShowDropDown()
            Select Case CurrentMode
                Case PL
                    App.Forms2.MainForm.Instance.ProfitLossMenuItem.Select()
                Case BL
                    App.Forms2.MainForm.Instance.BalanceSheetMenuItem.Select()
                Case TRL
                    App.Forms2.MainForm.Instance.TrialBalanceMenuItem.Select()
            End Select
        End If
    End Sub

    Private Sub HandleKeyShortcuts(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            HandleShowDetailClick(sender, e)
        ElseIf e.KeyCode = Keys.F8 Then
            HandleRefreshClick(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            HandleBackNavigation(sender, e)
        End If
    End Sub

    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is arranged and labelled. MyBase.Show then displays
            ' it only once it is ready.
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            btnJV.Visible = False
            chkUptoDate.Visible = True
            Select Case CurrentMode
                Case BL
                    TitleLabel.Text = Localization.StringTable.StringAt32895()
                    chkUptoDate.Visible = True
                Case TRL
                    TitleLabel.Text = Localization.StringTable.GetTitleString()
                    btnJV.Visible = True
                    chkUptoDate.Visible = True
            End Select
            ' The mode is recorded here, after all per-mode setup, so later code can compare
            ' against the mode the form opened in.
            _initialMode = CurrentMode
            App.Forms2.MainForm.Instance.CaptionLabel.Text = TitleLabel.Text
            MyBase.Show()
            ScreenScaler.ScaleGridColumns(Dg, -1)
            ScreenScaler.ScaleGridColumns(DgDet, -1)
            RdStdSingle.Focus()
        Catch ex As Exception
            ' Err.Source is used as the message box title.
            MsgBox(Err.Description, vbInformation, Err.Source)
        End Try
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdDblSumm.KeyDown, RdStdSingle.KeyDown, chkUptoDate.KeyDown
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub

    Private Sub HandleBackNavigation(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each back press unwinds one level: from the detail panel, then from the grid to the
        ' entry panel, and only then closes the form.
        If PnlDet.Visible Then
            Me.OnBackClicked(sender, e)
        ElseIf PnlGrid.Visible Then
            PnlGrid.Visible = False
            LedgerAccountPanel.Visible = True
            ProceedButton.Focus()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub HandleRefreshClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Try
            ' The grid path sets this flag True, so it tells the shared builders which output path
            ' is running.
            ShowInGrid = False
            ReportHelpers.ShowReportForm(CInt(ReportHelpers.Slot14), Me, False, False, False)
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
    End Sub

    Private Sub HandleShowDetailClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The date is checked only when its box is shown and filled. A blank date skips the range
        ' check entirely.
        If DtTo.Visible Then
            If Not DateHelper.IsBlankDateValue(DtTo.Text) Then
                ' The bounds append RunCounter and RunCounter + 1 to string table prefixes; for
                ' example, a RunCounter of 5 gives bounds ending in 5 and 6. An out-of-range date
                ' returns focus to the box and loads nothing.
                If Not DateHelper.IsDateInRange(DtTo.Text, Localization.StringTable.GetString1070() & CStr(DataHelpers.RunCounter), Localization.StringTable.GetString1071() & CStr(DataHelpers.RunCounter + 1)) Then
                    DtTo.Focus()
                    Exit Sub
                End If
            End If
        End If
        Try
            Dg.Rows.Clear()
            ShowInGrid = True
            LedgerAccountPanel.Visible = False
            PnlGrid.Visible = True
            LoadEntries()
            Dg.Focus()
        Catch
            MsgBox(Err.Description, vbCritical)
        End Try
    End Sub

#Region "BsGenerate"
    Function LoadEntries()
        Dim SumId As Integer
        ' A SumId of 1 means RdStdSingle is checked, 2 means RdDblSumm is checked, and 3 means
        ' neither is.
        SumId = IIf(RdStdSingle.Checked, 1, IIf(RdDblSumm.Checked, 2, 3))
        ' Totals is reset to one empty slot followed by four zero accumulators before each build.
        Totals = New Object() {Nothing, 0.0, 0.0, 0.0, 0.0}
        ' A failure shows its message and returns False. A mode matching none of the cases still
        ' returns True with nothing built.
        Select Case CurrentMode
            Case PL
                Try
                    ComputeSettlementAmount(SumId, False)
                Catch
                    MsgBox(Err.Description, vbCritical)
                    Return False
                End Try
            Case BL
                Try
                    ComputeBalance(SumId, False)
                Catch
                    MsgBox(Err.Description, vbCritical)
                    Return False
                End Try
            Case TRL
                Try
                    BuildReport(SumId)
                Catch
                    MsgBox(Err.Description, vbCritical)
                    Return False
                End Try
        End Select
        Return True
    End Function
#End Region

End Class
End Namespace
