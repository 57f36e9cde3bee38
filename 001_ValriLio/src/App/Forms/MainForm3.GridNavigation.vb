' Event handlers for MainForm3 that react to clicks and keys on the main grid and open other
' screens held as members of App.Forms2.MainForm. Most screen handlers hide MainToolStrip, set
' properties on the target form, and then call Show, so the values are in place before the form
' appears. Those forms and DataHelpers.ReportFlag are shared, so a value set by one handler stays
' until another handler overwrites it. The grid handlers pass the click, key or current column to
' DataHelpers together with the search box from GetSearchBox.
Namespace App.Forms
Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Sets EditMode, then ViewMode from AuForm's own DefaultViewMode, then AutoLoad, all before
    ''' Show.
    ''' </summary>
    Private Sub OpenAUScreen(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.AuForm.EditMode = True
        App.Forms2.MainForm.AuForm.ViewMode = App.Forms2.MainForm.AuForm.DefaultViewMode
        App.Forms2.MainForm.AuForm.AutoLoad = True
        App.Forms2.MainForm.AuForm.Show()
    End Sub

    Private Sub OpenBEScreenFlagged(sender As Object, e As EventArgs)
        ' ReportFlag is set True only here, while ShowJPanelFlagged, ShowZPanel and
        ' ShowIPanelFlagged set it False, so its value depends on which of these handlers ran
        ' last.
        DataHelpers.ReportFlag = True
        MainToolStrip.Visible = False
        App.Forms2.MainForm.BeForm.ShowDetails = True
        App.Forms2.MainForm.BeForm.ShowSummary = True
        App.Forms2.MainForm.BeForm.Show()
    End Sub

    Private Sub HandleGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
        Try
            ' Sync is skipped when the grid has no current row, as with an empty grid.
            If Not IsNothing(GetMainGrid.CurrentRow) Then
                DataHelpers.SyncSearchBox(e, GetSearchBox, Nothing)
            End If
        Catch
            ' Any error from the sync is shown in a critical message box using the VB Err object,
            ' so it does not escape the click event.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    Private Sub HandleGridKeyPress(sender As Object, e As KeyPressEventArgs)
        DataHelpers.HandleSearchKey(e.KeyChar, GetSearchBox)
    End Sub

    Private Sub HandleNavigationKeys(sender As Object, e As KeyEventArgs)
        ' Only Up, Down, PageUp and PageDown move focus to the main grid; any other key leaves
        ' focus where it is.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            GetMainGrid.Focus()
        End If
    End Sub

    Private Sub OnGridSelectionChanged(sender As Object, e As EventArgs)
        ' Both checks are needed because CurrentCell.ColumnIndex would fail when CurrentCell is
        ' Nothing.
        If GetMainGrid.Rows.Count >= 1 AndAlso GetMainGrid.CurrentCell IsNot Nothing Then
            DataHelpers.SearchByColumn(GetMainGrid, GetMainGrid.CurrentCell.ColumnIndex, GetSearchBox)
        End If
    End Sub

    Private Sub OpenRScreen(sender As Object, e As EventArgs)
        ' RForm is closed first, then ReloadOnShow is set, then it is shown, so it reopens with
        ' the flag already set.
        App.Forms2.MainForm.RForm.Close()
        App.Forms2.MainForm.RForm.ReloadOnShow = True
        App.Forms2.MainForm.RForm.Show()
    End Sub

    Private Sub OpenHelpPath(sender As Object, e As EventArgs)
        ' The path is a plain concatenation with no separator added between DataFolder and the
        ' localized text.
        DataHelpers.RunConversion(DataHelpers.DataFolder & Localization.StringTable.Text30567())
    End Sub

    Private Sub ShowAiSettingsA(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.AiForm.Mode = App.Forms2.MainForm.AiForm.ModeA
        App.Forms2.MainForm.AiForm.Show()
    End Sub

    Private Sub ShowAiSettingsB(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.AiForm.Mode = App.Forms2.MainForm.AiForm.ModeB
        App.Forms2.MainForm.AiForm.Show()
    End Sub

    Private Sub ShowJPanel(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        ' JForm.Offset is not reset here, so after ShowJPanelOffset or ShowJPanelFar it keeps -100
        ' or -1000 for this call too.
        App.Forms2.MainForm.JForm.Show()
    End Sub

    Private Sub ShowJPanelFlagged(sender As Object, e As EventArgs)
        DataHelpers.ReportFlag = False
        MainToolStrip.Visible = False
        App.Forms2.MainForm.JAltForm.Show()
    End Sub

    Private Sub ShowZPanel(sender As Object, e As EventArgs)
        DataHelpers.ReportFlag = False
        MainToolStrip.Visible = False
        App.Forms2.MainForm.ZForm.Show()
    End Sub

    Private Sub ShowJPanelOffset(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        ' ShowJPanelFar writes the same property with -1000, so the last of the two handlers run
        ' decides the value.
        App.Forms2.MainForm.JForm.Offset = -100
        App.Forms2.MainForm.JForm.Show()
    End Sub

    Private Sub ShowResourceMessage(sender As Object, e As EventArgs)
        ' NormalNoFocus shows the launched window at normal size without taking focus from this
        ' form.
        DataHelpers.LaunchFile(Localization.StringTable.Text30568(), DataHelpers.PlayerPath, AppWinStyle.NormalNoFocus)
    End Sub

    Private Sub ShowXPanel(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.XForm.Show()
    End Sub

    Private Sub ShowBwPanel(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.BwForm.Show()
    End Sub

    Private Sub ShowIPanel(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        ' Period is copied from DataHelpers.SelectedPeriod at click time, so a later change to the
        ' selection does not reach an already shown IForm.
        App.Forms2.MainForm.IForm.Period = DataHelpers.SelectedPeriod
        App.Forms2.MainForm.IForm.Show()
    End Sub

    Private Sub ShowYPanelModeTwo(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        ' ShowYPanelModeOne writes the same Mode property with 1; YForm keeps whichever mode was
        ' set last.
        App.Forms2.MainForm.YForm.Mode = 2
        App.Forms2.MainForm.YForm.Show()
    End Sub

    Private Sub ShowYPanelModeOne(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.YForm.Mode = 1
        App.Forms2.MainForm.YForm.Show()
    End Sub

    Private Sub ShowPPanel(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.PForm.Show()
    End Sub

    Private Sub ShowZPanelWithValue(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.ZAltForm.Value = App.Forms2.MainForm.ZAltForm.DefaultValue
        App.Forms2.MainForm.ZAltForm.Show()
    End Sub

    Private Sub ShowJPanelFar(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.JForm.Offset = -1000
        App.Forms2.MainForm.JForm.Show()
    End Sub

    Private Sub ShowIPanelFlagged(sender As Object, e As EventArgs)
        DataHelpers.ReportFlag = False
        MainToolStrip.Visible = False
        ' IAltForm gets IsFlagged True and Offset -1000 while ReportFlag was just set False above.
        App.Forms2.MainForm.IAltForm.IsFlagged = True
        App.Forms2.MainForm.IAltForm.Offset = -1000
        App.Forms2.MainForm.IAltForm.Show()
    End Sub

    Private Sub ShowAtPanelWithR(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        ' ShowAtPanelWithQ sets Choice33 instead; both handlers reset Mode to AtForm's
        ' DefaultMode, so only Choice differs between them.
        App.Forms2.MainForm.AtForm.Choice = BalanceTools.Choice35
        App.Forms2.MainForm.AtForm.Mode = App.Forms2.MainForm.AtForm.DefaultMode
        App.Forms2.MainForm.AtForm.Show()
    End Sub

    Private Sub ShowAtPanelWithQ(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.AtForm.Choice = BalanceTools.Choice33
        App.Forms2.MainForm.AtForm.Mode = App.Forms2.MainForm.AtForm.DefaultMode
        App.Forms2.MainForm.AtForm.Show()
    End Sub

    Private Sub ShowBnPanel(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.BnForm.Show()
    End Sub

    Private Sub ShowAJPanel(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        ' AutoLoad and Mode are set before Show, as in OpenAUScreen.
        App.Forms2.MainForm.AJForm.AutoLoad = True
        App.Forms2.MainForm.AJForm.Mode = App.Forms2.MainForm.AJForm.DefaultMode
        App.Forms2.MainForm.AJForm.Show()
    End Sub

    Private Sub ShowAXPanel(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.AXForm.Show()
    End Sub

    Private Sub ShowBCPanel(sender As Object, e As EventArgs)
        MainToolStrip.Visible = False
        App.Forms2.MainForm.BCForm.Show()
    End Sub

End Class
End Namespace
