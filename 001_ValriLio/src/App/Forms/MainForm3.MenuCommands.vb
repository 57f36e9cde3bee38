' Event handlers for the main form that open the application's other windows, resynchronise the
' main form's tool strip state, confirm exit, and start external commands. Most open handlers
' follow one pattern: clear DataHelpers.OpenedByShortcut, hide MainToolStrip, set mode properties
' such as ViewMode or ChoiceMode on the My.Forms default instance, then call Show, so those
' settings are in place before the window appears. The Invoke* handlers run one of those open
' handlers and then set OpenedByShortcut to True. Hiding MainToolStrip ties into RefreshMenuState,
' which does its reset work only while the strip is visible and makes SidePanel and IsMdiContainer
' follow it. Mode properties live on default instances, so a value set by one handler stays until
' another handler overwrites it or the instance is recreated.
Imports mySWTOOL.melraRel

Namespace App.Forms
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Format$ applies the string-table pattern to the date part only. The time comes from
    ''' ToLongTimeString, so it follows the current culture's long time format rather than that
    ''' pattern.
    ''' </summary>
    Private Sub UpdateClockLabel(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        ProgressLabel.Text = Format$(Now.Date, Localization.StringTable.CachedString721()) & Localization.StringTable.GetString1155() & Now.ToLongTimeString()
    End Sub

    Private Sub MinimizeWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Resynchronises the main form with its tool strip. The If block runs only while MainToolStrip
    ''' is visible: it recalculates totals, resets the status text, clears the shared command text,
    ''' conditions and query string so the next query starts empty, and re-evaluates four buttons.
    ''' The panel and MDI lines and the date rule at the end run in both cases.
    ''' </summary>
    Private Sub RefreshMenuState(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        If MainToolStrip.Visible Then

            ' Forwards this handler's sender and event args unchanged.
            CalculateYearlyTotals(ga, gb)
            StatusLabel.Text = Localization.StringTable.Text30510()
            ' baseCommandText lives on DataHelpers, not on this form, so every reader of that
            ' field sees the reset.
            DataHelpers.baseCommandText = Localization.StringTable.EmptyText()

            ClearAllConditions()
            ' queryStr is cleared after ClearAllConditions, so both the conditions and the query
            ' text are empty when the strip is shown again.
            queryStr = Localization.StringTable.EmptyText()

            ' Each of the four buttons is enabled only when its feature's entry in RecordValues
            ' equals the string-table value and currentPeriod is at least 2017. And does not
            ' short-circuit, so the RecordValues lookup runs even for earlier periods, and each
            ' FeatureKey must be a valid index. IIf only maps the Boolean to itself. Example:
            ' period 2016 disables all four whatever the record holds, while period 2017 with a
            ' matching value enables the button.
            GetDropDownButton13.Enabled = CBool(IIf(DataEntry.ImportModule.RecordValues(CInt(DataEntry.ImportModule.FeatureKey1)) = Localization.StringTable.GetString1018() And DataHelpers.currentPeriod >= 2017, True, False))
            GetDropDownButton24.Enabled = CBool(IIf(DataEntry.ImportModule.RecordValues(CInt(DataEntry.ImportModule.FeatureKey2)) = Localization.StringTable.GetString1018() And DataHelpers.currentPeriod >= 2017, True, False))
            GetDropDownButton30.Enabled = CBool(IIf(DataEntry.ImportModule.RecordValues(CInt(DataEntry.ImportModule.FeatureKey3)) = Localization.StringTable.GetString1018() And DataHelpers.currentPeriod >= 2017, True, False))
            GetDropDownButton40.Enabled = CBool(IIf(DataEntry.ImportModule.RecordValues(CInt(DataEntry.ImportModule.FeatureKey4)) = Localization.StringTable.GetString1018() And DataHelpers.currentPeriod >= 2017, True, False))
        End If
        ' SidePanel is shown exactly when the tool strip is, while IsMdiContainer takes the
        ' opposite value. The form therefore becomes an MDI container whenever the strip is
        ' hidden, which is the state every open handler below leaves it in.
        Me.SidePanel.Visible = MainToolStrip.Visible
        Me.IsMdiContainer = Not MainToolStrip.Visible
        ' Runs after and outside the If block, so it can override the enable just computed for
        ' GetDropDownButton13, even while the strip is hidden. All three tests must hold. Example:
        ' 20 September with period 2018 disables the button. 10 October leaves it alone, because
        ' day 10 fails the first test. Any date in a 2017 period also leaves it unchanged.
        If Now.Date.Day > 15 And Now.Date.Month > 8 And DataHelpers.currentPeriod >= 2018 Then GetDropDownButton13.Enabled = False
    End Sub

    ''' <summary>
    ''' With the YesNo style, MsgBox returns Yes or No, and only Yes calls Close. Close still goes
    ''' through the normal FormClosing path, so a closing handler can cancel it.
    ''' </summary>
    Private Sub ConfirmExit(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        If MsgBox(Localization.StringTable.Text30511(), MsgBoxStyle.YesNo, Localization.StringTable.Text30512()) = MsgBoxResult.Yes Then Close()
    End Sub

    ''' <summary>
    ''' This is the template for most open handlers: clear the shortcut flag, hide MainToolStrip,
    ''' configure the default EntryForm instance, then Show. ChoiceMode is not set here, so
    ''' EntryForm keeps whatever ChoiceMode an OpenBmWindowMode* handler last left on the default
    ''' instance.
    ''' </summary>
    Private Sub OpenEntryWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.EntryForm.ViewMode = CInt(My.Forms.EntryForm.DefaultViewMode)
        My.Forms.EntryForm.OpenedFromMenu = True
        ' Show is non-modal and returns at once, so the main form keeps running with its tool
        ' strip hidden.
        My.Forms.EntryForm.Show()
    End Sub

    ''' <summary>
    ''' Follows the same pattern for ListForm, setting ViewMode but not OpenedFromMenu.
    ''' </summary>
    Private Sub OpenListWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.ListForm.ViewMode = CInt(My.Forms.ListForm.DefaultViewMode)
        My.Forms.ListForm.Show()
    End Sub

    ''' <summary>
    ''' Opens SetupForm with EditMode False. OpenBlWindowTrue opens the same default instance with
    ''' EditMode True, so each handler must set the flag explicitly rather than rely on its previous
    ''' value.
    ''' </summary>
    Private Sub OpenSetupWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.SetupForm.EditMode = False
        My.Forms.SetupForm.Show()
    End Sub

    ''' <summary>
    ''' InfoForm gets no mode property, so only the shared flag and the tool strip change.
    ''' </summary>
    Private Sub OpenAboutWindow2(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.InfoForm.Show()
    End Sub

    ''' <summary>
    ''' The report A and B handlers differ only in ChoiceMode, Choice01 or Choice02, on the same
    ''' default ReportForm instance, and both set OpenedFromMenu True.
    ''' </summary>
    Private Sub OpenReportAWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.ReportForm.OpenedFromMenu = True
        My.Forms.ReportForm.ChoiceMode = CInt(BalanceTools.Choice01)
        My.Forms.ReportForm.Show()
    End Sub

    Private Sub OpenReportBWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.ReportForm.OpenedFromMenu = True
        My.Forms.ReportForm.ChoiceMode = CInt(BalanceTools.Choice02)
        My.Forms.ReportForm.Show()
    End Sub

    ''' <summary>
    ''' The DetailForm pair mirrors the ReportForm pair, with Choice01 for A and Choice02 for B.
    ''' </summary>
    Private Sub OpenDetailAWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.DetailForm.OpenedFromMenu = True
        My.Forms.DetailForm.ChoiceMode = CInt(BalanceTools.Choice01)
        My.Forms.DetailForm.Show()
    End Sub

    Private Sub OpenDetailBWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.DetailForm.OpenedFromMenu = True
        My.Forms.DetailForm.ChoiceMode = CInt(BalanceTools.Choice02)
        My.Forms.DetailForm.Show()
    End Sub

    ''' <summary>
    ''' Sets OpenedFromMenu before hiding the tool strip, unlike most handlers. The order has no
    ''' effect, since both happen before Show.
    ''' </summary>
    Private Sub OpenBEWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        My.Forms.BatchForm.OpenedFromMenu = True
        MainToolStrip.Visible = False
        My.Forms.BatchForm.Show()
    End Sub

    ''' <summary>
    ''' OpenBSWindow and OpenBSWindowByRight set only ChoiceMode, to Choice33 or Choice35.
    ''' SummaryForm's ViewMode keeps whatever OpenBSWindowX, Y, Z or V set last.
    ''' </summary>
    Private Sub OpenBSWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.SummaryForm.ChoiceMode = CInt(BalanceTools.Choice33)
        My.Forms.SummaryForm.Show()
    End Sub

    Private Sub OpenBSWindowByRight(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.SummaryForm.ChoiceMode = CInt(BalanceTools.Choice35)
        My.Forms.SummaryForm.Show()
    End Sub

    ''' <summary>
    ''' Shows DashboardForm without touching PanelMode or its panels. After ShowBdPanel has run, the
    ''' default instance keeps MainPanel hidden and PanelMode True until the instance is recreated.
    ''' </summary>
    Private Sub OpenBdWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.DashboardForm.Show()
    End Sub

    ''' <summary>
    ''' In the FilterForm pair, this handler uses FirstViewMode and OpenBFWindowByMode uses
    ''' SecondViewMode. Both mark the form as opened from the menu.
    ''' </summary>
    Private Sub OpenBFWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.FilterForm.OpenedFromMenu = True
        My.Forms.FilterForm.ViewMode = CInt(My.Forms.FilterForm.FirstViewMode)
        My.Forms.FilterForm.Show()
    End Sub

    Private Sub OpenBFWindowByMode(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.FilterForm.OpenedFromMenu = True
        My.Forms.FilterForm.ViewMode = CInt(My.Forms.FilterForm.SecondViewMode)
        My.Forms.FilterForm.Show()
    End Sub

    ''' <summary>
    ''' The ViewerForm pair chooses FirstViewMode or SecondViewMode and sets no OpenedFromMenu flag.
    ''' </summary>
    Private Sub OpenBuWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.ViewerForm.ViewMode = CInt(My.Forms.ViewerForm.FirstViewMode)
        My.Forms.ViewerForm.Show()
    End Sub

    Private Sub OpenBuWindowByView(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.ViewerForm.ViewMode = CInt(My.Forms.ViewerForm.SecondViewMode)
        My.Forms.ViewerForm.Show()
    End Sub

    ''' <summary>
    ''' The OverviewForm pair works the same way. InvokeOpenBYWindowW routes to the SecondViewMode
    ''' handler.
    ''' </summary>
    Private Sub OpenBYWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.OverviewForm.ViewMode = CInt(My.Forms.OverviewForm.FirstViewMode)
        My.Forms.OverviewForm.Show()
    End Sub

    Private Sub OpenBYWindowByWidth(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.OverviewForm.ViewMode = CInt(My.Forms.OverviewForm.SecondViewMode)
        My.Forms.OverviewForm.Show()
    End Sub

    Private Sub OpenBXWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.ToolsForm.Show()
    End Sub

    ''' <summary>
    ''' Opens CompareForm with Choice33. OpenByWindowR is the Choice35 counterpart.
    ''' </summary>
    Private Sub OpenByWindowQ(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.CompareForm.ChoiceMode = CInt(BalanceTools.Choice33)
        My.Forms.CompareForm.Show()
    End Sub

    ''' <summary>
    ''' From here on, most handlers do not write DataHelpers.OpenedByShortcut. The flag keeps the
    ''' value from whichever handler wrote it last, for example True after an Invoke* handler.
    ''' </summary>
    Private Sub OpenByWindowR(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.CompareForm.ChoiceMode = CInt(BalanceTools.Choice35)
        My.Forms.CompareForm.Show()
    End Sub

    ''' <summary>
    ''' In the SplitForm pair, this handler uses Choice33 and OpenBBWindowR uses Choice35.
    ''' </summary>
    Private Sub OpenBBWindowQ(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.SplitForm.ChoiceMode = CInt(BalanceTools.Choice33)
        My.Forms.SplitForm.Show()
    End Sub

    Private Sub OpenBBWindowR(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.SplitForm.ChoiceMode = CInt(BalanceTools.Choice35)
        My.Forms.SplitForm.Show()
    End Sub

    ''' <summary>
    ''' SelectorForm has three view modes, spread across OpenBaWindow, OpenBaWindowS and
    ''' OpenBaWindowT.
    ''' </summary>
    Private Sub OpenBaWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.SelectorForm.ViewMode = CInt(My.Forms.SelectorForm.FirstViewMode)
        My.Forms.SelectorForm.Show()
    End Sub

    Private Sub OpenBaWindowS(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.SelectorForm.ViewMode = CInt(My.Forms.SelectorForm.SecondViewMode)
        My.Forms.SelectorForm.Show()
    End Sub

    Private Sub OpenBaWindowT(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.SelectorForm.ViewMode = CInt(My.Forms.SelectorForm.ThirdViewMode)
        My.Forms.SelectorForm.Show()
    End Sub

    Private Sub OpenHistoryWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.HistoryForm.Show()
    End Sub

    ''' <summary>
    ''' The report type lives on the shared ReportHelpers.CurrentReportType, not on
    ''' ReportPreviewForm, so it is set before Show to be in place when the preview appears. Unlike
    ''' the Slot24–26 handlers, this one does not set OpenedFromMenu, so the default instance keeps
    ''' the previous value.
    ''' </summary>
    Private Sub OpenBqWindowG(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        ReportHelpers.CurrentReportType = CInt(ReportHelpers.Slot11)
        My.Forms.ReportPreviewForm.Show()
    End Sub

    ''' <summary>
    ''' Opens CounterForm with FirstViewMode. OpenBeWindowA is the SecondViewMode counterpart.
    ''' </summary>
    Private Sub OpenBeWindowY(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.CounterForm.ViewMode = CInt(My.Forms.CounterForm.FirstViewMode)
        My.Forms.CounterForm.Show()
    End Sub

    Private Sub OpenBMWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.MaintenanceForm.Show()
    End Sub

    Private Sub OpenBeWindowA(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.CounterForm.ViewMode = CInt(My.Forms.CounterForm.SecondViewMode)
        My.Forms.CounterForm.Show()
    End Sub

    ''' <summary>
    ''' In the StatementForm pair, this handler uses Choice34 and OpenBsWindowR uses Choice36.
    ''' </summary>
    Private Sub OpenBsWindowQ(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.StatementForm.ChoiceMode = CInt(BalanceTools.Choice34)
        My.Forms.StatementForm.Show()
    End Sub

    Private Sub OpenBsWindowR(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.StatementForm.ChoiceMode = CInt(BalanceTools.Choice36)
        My.Forms.StatementForm.Show()
    End Sub

    ''' <summary>
    ''' In the GroupForm pair, this handler uses Choice70 and OpenGWindowL uses Choice71.
    ''' </summary>
    Private Sub OpenGWindowI(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.GroupForm.ChoiceMode = CInt(BalanceTools.Choice70)
        My.Forms.GroupForm.Show()
    End Sub

    Private Sub OpenGWindowL(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.GroupForm.ChoiceMode = CInt(BalanceTools.Choice71)
        My.Forms.GroupForm.Show()
    End Sub

    Private Sub OpenArchiveWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ArchiveForm.Show()
    End Sub

    Private Sub OpenImportWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ImportForm.Show()
    End Sub

    Private Sub OpenUtilityWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.UtilityForm.Show()
    End Sub

    Private Sub OpenBWWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.WorkbookForm.Show()
    End Sub

    Private Sub OpenBRWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.RecordForm.Show()
    End Sub

    ''' <summary>
    ''' Shell starts the command from the string table with normal focus. Wait is False, so Shell
    ''' returns without waiting and the -1 timeout has no effect. The returned process ID is
    ''' discarded. RunShellCommandB runs the identical command.
    ''' </summary>
    Private Sub RunShellCommandA(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        Shell(Localization.StringTable.Text30513(), AppWinStyle.NormalFocus, False, -1)
    End Sub

    Private Sub OpenBiWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.IndexForm.Show()
    End Sub

    Private Sub OpenBoWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.OptionsForm.Show()
    End Sub

    Private Sub OpenFWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.NotifierForm.Show()
    End Sub

    ''' <summary>
    ''' AnalysisForm is opened only with Choice35 in this file.
    ''' </summary>
    Private Sub OpenBZWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.AnalysisForm.ChoiceMode = CInt(BalanceTools.Choice35)
        My.Forms.AnalysisForm.Show()
    End Sub

    ''' <summary>
    ''' Sets QuickOpen True rather than OpenedFromMenu. No handler in this file sets QuickOpen back,
    ''' so later opens of ReportForm's default instance still see True until the instance is
    ''' recreated.
    ''' </summary>
    Private Sub OpenBWindowByAgqa(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        My.Forms.ReportForm.QuickOpen = True
        MainToolStrip.Visible = False
        My.Forms.ReportForm.ChoiceMode = CInt(BalanceTools.Choice01)
        My.Forms.ReportForm.Show()
    End Sub

    ''' <summary>
    ''' In the TemplateForm pair, this handler uses FirstViewMode and OpenTWindowByO uses
    ''' SecondViewMode.
    ''' </summary>
    Private Sub OpenTWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.TemplateForm.ViewMode = CInt(My.Forms.TemplateForm.FirstViewMode)
        My.Forms.TemplateForm.Show()
    End Sub

    Private Sub OpenTWindowByO(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.TemplateForm.ViewMode = CInt(My.Forms.TemplateForm.SecondViewMode)
        My.Forms.TemplateForm.Show()
    End Sub

    Private Sub OpenBJWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.BatchListForm.Show()
    End Sub

    ''' <summary>
    ''' Reads the entry at DataHelpers.TargetIndex from DataHelpers.TargetObject and converts it
    ''' with CInt before Show. The index must be in range and the entry convertible to Integer,
    ''' otherwise the handler throws before the form opens.
    ''' </summary>
    Private Sub OpenBAWindowByCc(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.TargetForm.TargetId = CInt(DataHelpers.TargetObject(DataHelpers.TargetIndex))
        My.Forms.TargetForm.Show()
    End Sub

    ''' <summary>
    ''' Shows QuickForm without hiding MainToolStrip or writing the shortcut flag, so the main
    ''' form's strip stays visible alongside it.
    ''' </summary>
    Private Sub OpenBaWindowPlain(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        My.Forms.QuickForm.Show()
    End Sub

    ''' <summary>
    ''' Switches the dashboard to its detail view before Show: PanelMode is set, MainPanel is
    ''' hidden, and DetailPanel is raised in z-order and made visible. These settings stay on the
    ''' default instance for later OpenBdWindow calls.
    ''' </summary>
    Private Sub ShowBdPanel(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.DashboardForm.PanelMode = True
        My.Forms.DashboardForm.MainPanel.Visible = False
        My.Forms.DashboardForm.DetailPanel.BringToFront()
        My.Forms.DashboardForm.DetailPanel.Visible = True
        My.Forms.DashboardForm.Show()
    End Sub

    ''' <summary>
    ''' The Slot24, Slot25 and Slot26 handlers set OpenedFromMenu True after choosing the report
    ''' type. The Slot11 and Slot30 handlers leave it unchanged.
    ''' </summary>
    Private Sub OpenBqWindowM(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        ReportHelpers.CurrentReportType = CInt(ReportHelpers.Slot24)
        My.Forms.ReportPreviewForm.OpenedFromMenu = True
        My.Forms.ReportPreviewForm.Show()
    End Sub

    Private Sub OpenBqWindowN(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        ReportHelpers.CurrentReportType = CInt(ReportHelpers.Slot25)
        My.Forms.ReportPreviewForm.OpenedFromMenu = True
        My.Forms.ReportPreviewForm.Show()
    End Sub

    Private Sub OpenBqWindowNn(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        ReportHelpers.CurrentReportType = CInt(ReportHelpers.Slot26)
        My.Forms.ReportPreviewForm.OpenedFromMenu = True
        My.Forms.ReportPreviewForm.Show()
    End Sub

    ''' <summary>
    ''' Runs only when CurrentPath exists as a directory, so a missing folder makes the handler do
    ''' nothing and show no message. The command line is the path placed between two string-table
    ''' pieces, started maximized without waiting.
    ''' </summary>
    Private Sub OpenDataFolder(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        If My.Computer.FileSystem.DirectoryExists(DataHelpers.CurrentPath) Then Shell(Localization.StringTable.Text30514() & DataHelpers.CurrentPath & Localization.StringTable.LazyString1976(), AppWinStyle.MaximizedFocus, False, -1)
    End Sub

    Private Sub OpenKWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.CatalogForm.Show()
    End Sub

    Private Sub OpenSWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.SearchForm.Show()
    End Sub

    ''' <summary>
    ''' Opens TaskForm without writing the shortcut flag.
    ''' </summary>
    Private Sub OpenTWindowPlain(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.TaskForm.Show()
    End Sub

    ''' <summary>
    ''' In the Invoke* wrappers, the open handler clears OpenedByShortcut first and this line then
    ''' sets it True, so swapping the two lines would leave it False. Show has already returned by
    ''' then, so the opened form's Load code sees False, and only later reads see True.
    ''' </summary>
    Private Sub InvokeOpenEntryWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenEntryWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    Private Sub InvokeOpenListWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenListWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    Private Sub InvokeOpenSetupWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenSetupWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    Private Sub InvokeOpenReportBWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenReportBWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    Private Sub InvokeOpenReportAWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenReportAWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    Private Sub InvokeOpenDetailAWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenDetailAWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    Private Sub InvokeOpenDetailBWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenDetailBWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    Private Sub InvokeOpenBEWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenBEWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    ''' <summary>
    ''' OpenAxWindow never clears the flag itself, so on this path this wrapper is the only writer
    ''' of the flag.
    ''' </summary>
    Private Sub InvokeOpenAxWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenAxWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    ''' <summary>
    ''' ShowBdPanel does not write the flag, so this wrapper alone sets it on that path.
    ''' </summary>
    Private Sub InvokeShowBdPanel(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        ShowBdPanel(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    ''' <summary>
    ''' The AU wrappers pick UpdateForm modes: M maps to SecondViewMode here and L to FirstViewMode
    ''' in the next wrapper.
    ''' </summary>
    Private Sub InvokeOpenAUWindowM(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenAUWindowM(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    Private Sub InvokeOpenAUWindowL(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenAUWindowL(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    Private Sub InvokeOpenBXWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenBXWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    ''' <summary>
    ''' Routes to OverviewForm's SecondViewMode handler, not to OpenBYWindow.
    ''' </summary>
    Private Sub InvokeOpenBYWindowW(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenBYWindowByWidth(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    ''' <summary>
    ''' PlannerForm's ViewMode is set to the literal 0, not to a named mode property as the other
    ''' forms use.
    ''' </summary>
    Private Sub OpenBhWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.PlannerForm.ViewMode = 0
        My.Forms.PlannerForm.Show()
    End Sub

    Private Sub InvokeOpenBhWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenBhWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    ''' <summary>
    ''' Runs the same command as RunShellCommandA.
    ''' </summary>
    Private Sub RunShellCommandB(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        Shell(Localization.StringTable.Text30513(), AppWinStyle.NormalFocus, False, -1)
    End Sub

    Private Sub InvokeOpenSWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenSWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    Private Sub InvokeOpenKWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        OpenKWindow(ga, gb)
        DataHelpers.OpenedByShortcut = True
    End Sub

    ''' <summary>
    ''' ShowDialog is modal, so this handler blocks until SettingsDialog closes. MainToolStrip stays
    ''' visible because it is not hidden first.
    ''' </summary>
    Private Sub ShowBOWindowDialog(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        My.Forms.SettingsDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets ChoiceMode and writes the title straight into PeriodForm's TitleLabel. Reaching
    ''' TitleLabel through My.Forms creates the default instance if needed, so the text is in place
    ''' before Show. OpenBVWindowB uses Choice35 and the second title.
    ''' </summary>
    Private Sub OpenBVWindowA(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.PeriodForm.ChoiceMode = CInt(BalanceTools.Choice33)
        My.Forms.PeriodForm.TitleLabel.Text = Localization.StringTable.Text30515()
        My.Forms.PeriodForm.Show()
    End Sub

    Private Sub OpenBVWindowB(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.PeriodForm.ChoiceMode = CInt(BalanceTools.Choice35)
        My.Forms.PeriodForm.TitleLabel.Text = Localization.StringTable.Text30516()
        My.Forms.PeriodForm.Show()
    End Sub

    ''' <summary>
    ''' This is the EditMode True counterpart of OpenSetupWindow. InvokeOpenSetupWindow routes only
    ''' to the False variant.
    ''' </summary>
    Private Sub OpenBlWindowTrue(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.SetupForm.EditMode = True
        My.Forms.SetupForm.Show()
    End Sub

    ''' <summary>
    ''' The four SummaryForm handlers X, Y, Z and V cover every pairing of view mode and choice: X
    ''' is FirstViewMode with Choice35, Y is FirstViewMode with Choice33, Z is SecondViewMode with
    ''' Choice35, and V is SecondViewMode with Choice33.
    ''' </summary>
    Private Sub OpenBSWindowX(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.SummaryForm.ViewMode = CInt(My.Forms.SummaryForm.FirstViewMode)
        My.Forms.SummaryForm.ChoiceMode = CInt(BalanceTools.Choice35)
        My.Forms.SummaryForm.Show()
    End Sub

    Private Sub OpenBSWindowY(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.SummaryForm.ViewMode = CInt(My.Forms.SummaryForm.FirstViewMode)
        My.Forms.SummaryForm.ChoiceMode = CInt(BalanceTools.Choice33)
        My.Forms.SummaryForm.Show()
    End Sub

    Private Sub OpenBSWindowZ(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.SummaryForm.ViewMode = CInt(My.Forms.SummaryForm.SecondViewMode)
        My.Forms.SummaryForm.ChoiceMode = CInt(BalanceTools.Choice35)
        My.Forms.SummaryForm.Show()
    End Sub

    Private Sub OpenBSWindowV(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.SummaryForm.ViewMode = CInt(My.Forms.SummaryForm.SecondViewMode)
        My.Forms.SummaryForm.ChoiceMode = CInt(BalanceTools.Choice33)
        My.Forms.SummaryForm.Show()
    End Sub

    ''' <summary>
    ''' Calls ShowNotification on NotifierForm's default instance without Show and without hiding
    ''' the tool strip. OpenFWindow is the handler that shows that form as a window.
    ''' </summary>
    Private Sub ShowFTrayNotification(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        My.Forms.NotifierForm.ShowNotification()
    End Sub

    Private Sub OpenLWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.LogForm.Show()
    End Sub

    Private Sub OpenMWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.MessageForm.Show()
    End Sub

    Private Sub OpenFWindowPlain(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.FileForm.Show()
    End Sub

    ''' <summary>
    ''' Clears the flag after hiding the strip. The order does not matter, since both precede Show.
    ''' </summary>
    Private Sub OpenJWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        DataHelpers.OpenedByShortcut = False
        My.Forms.JobForm.OpenedFromMenu = True
        My.Forms.JobForm.Show()
    End Sub

    Private Sub OpenApWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.AppearanceForm.Show()
    End Sub

    Private Sub OpenAuditWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.AuditForm.Show()
    End Sub

    ''' <summary>
    ''' The UpdateForm handlers map L to FirstViewMode, M to SecondViewMode, N to ThirdViewMode and
    ''' O to FourthViewMode. All four set OpenedFromMenu and clear the shortcut flag.
    ''' </summary>
    Private Sub OpenAUWindowL(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.UpdateForm.OpenedFromMenu = True
        My.Forms.UpdateForm.ViewMode = CInt(My.Forms.UpdateForm.FirstViewMode)
        My.Forms.UpdateForm.Show()
    End Sub

    Private Sub OpenAUWindowM(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.UpdateForm.OpenedFromMenu = True
        My.Forms.UpdateForm.ViewMode = CInt(My.Forms.UpdateForm.SecondViewMode)
        My.Forms.UpdateForm.Show()
    End Sub

    Private Sub OpenAUWindowO(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.UpdateForm.OpenedFromMenu = True
        My.Forms.UpdateForm.ViewMode = CInt(My.Forms.UpdateForm.FourthViewMode)
        My.Forms.UpdateForm.Show()
    End Sub

    Private Sub OpenAUWindowN(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        DataHelpers.OpenedByShortcut = False
        MainToolStrip.Visible = False
        My.Forms.UpdateForm.OpenedFromMenu = True
        My.Forms.UpdateForm.ViewMode = CInt(My.Forms.UpdateForm.ThirdViewMode)
        My.Forms.UpdateForm.Show()
    End Sub

    ''' <summary>
    ''' AdjustForm is opened only with FirstViewMode in this file.
    ''' </summary>
    Private Sub OpenAAWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.AdjustForm.ViewMode = CInt(My.Forms.AdjustForm.FirstViewMode)
        My.Forms.AdjustForm.Show()
    End Sub

    ''' <summary>
    ''' In the GraphForm pair, this handler uses FirstViewMode and OpenAGWindowB uses
    ''' SecondViewMode.
    ''' </summary>
    Private Sub OpenAGWindowA(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.GraphForm.ViewMode = CInt(My.Forms.GraphForm.FirstViewMode)
        My.Forms.GraphForm.Show()
    End Sub

    Private Sub OpenAGWindowB(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.GraphForm.ViewMode = CInt(My.Forms.GraphForm.SecondViewMode)
        My.Forms.GraphForm.Show()
    End Sub

    Private Sub OpenBqWindowP(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        ReportHelpers.CurrentReportType = CInt(ReportHelpers.Slot30)
        My.Forms.ReportPreviewForm.Show()
    End Sub

    Private Sub OpenBvWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.BackupForm.Show()
    End Sub

    ''' <summary>
    ''' Opens ChartForm. The shortcut flag is written only through InvokeOpenAxWindow.
    ''' </summary>
    Private Sub OpenAxWindow(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ChartForm.Show()
    End Sub

    ''' <summary>
    ''' Each EntryForm variant resets ViewMode to DefaultViewMode, sets its own ChoiceMode and marks
    ''' OpenedFromMenu. The choices are Choice29 here, Choice38 for S, Choice31 for P, Choice32 for
    ''' Lower, Choice27 for N, Choice43 for V and Choice30 for O2. Unlike OpenEntryWindow, these
    ''' handlers do not write OpenedByShortcut.
    ''' </summary>
    Private Sub OpenBmWindowModeO(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.EntryForm.ViewMode = CInt(My.Forms.EntryForm.DefaultViewMode)
        My.Forms.EntryForm.ChoiceMode = CInt(BalanceTools.Choice29)
        My.Forms.EntryForm.OpenedFromMenu = True
        My.Forms.EntryForm.Show()
    End Sub

    Private Sub OpenBmWindowModeS(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.EntryForm.ViewMode = CInt(My.Forms.EntryForm.DefaultViewMode)
        My.Forms.EntryForm.ChoiceMode = CInt(BalanceTools.Choice38)
        My.Forms.EntryForm.OpenedFromMenu = True
        My.Forms.EntryForm.Show()
    End Sub

    Private Sub OpenBmWindowModeP(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.EntryForm.ViewMode = CInt(My.Forms.EntryForm.DefaultViewMode)
        My.Forms.EntryForm.ChoiceMode = CInt(BalanceTools.Choice31)
        My.Forms.EntryForm.OpenedFromMenu = True
        My.Forms.EntryForm.Show()
    End Sub

    Private Sub OpenBmWindowModeLower(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.EntryForm.ViewMode = CInt(My.Forms.EntryForm.DefaultViewMode)
        My.Forms.EntryForm.ChoiceMode = CInt(BalanceTools.Choice32)
        My.Forms.EntryForm.OpenedFromMenu = True
        My.Forms.EntryForm.Show()
    End Sub

    Private Sub OpenBmWindowModeN(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.EntryForm.ViewMode = CInt(My.Forms.EntryForm.DefaultViewMode)
        My.Forms.EntryForm.ChoiceMode = CInt(BalanceTools.Choice27)
        My.Forms.EntryForm.OpenedFromMenu = True
        My.Forms.EntryForm.Show()
    End Sub

    Private Sub OpenBmWindowModeV(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.EntryForm.ViewMode = CInt(My.Forms.EntryForm.DefaultViewMode)
        My.Forms.EntryForm.ChoiceMode = CInt(BalanceTools.Choice43)
        My.Forms.EntryForm.OpenedFromMenu = True
        My.Forms.EntryForm.Show()
    End Sub

    Private Sub OpenBmWindowModeO2(ByVal ga As System.Object, ByVal gb As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.EntryForm.ViewMode = CInt(My.Forms.EntryForm.DefaultViewMode)
        My.Forms.EntryForm.ChoiceMode = CInt(BalanceTools.Choice30)
        My.Forms.EntryForm.OpenedFromMenu = True
        My.Forms.EntryForm.Show()
    End Sub
End Class
End Namespace
