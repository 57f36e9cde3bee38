Imports myGTOOL.mySoft

Namespace App.Forms
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens EntryForm in ModeFirst only when it is not already visible and neither BusyFlag nor
    ''' LockFlag is set. Otherwise the click does nothing at all. The next four handlers repeat this
    ''' exact gate.
    ''' </summary>
    Private Sub OpenPrimaryDetail(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If My.Forms.EntryForm.Visible = False Then

            If (DataHelpers.BusyFlag = False) And (DataHelpers.LockFlag = False) Then
                ' MenuHidden is set only when this call is the one that hides the toolbar. If the
                ' toolbar was already hidden, the target's MenuHidden keeps whatever value it had.
                If MainToolStrip.Visible Then
                    MainToolStrip.Visible = False
                    My.Forms.EntryForm.MenuHidden = True
                End If

                DataHelpers.NavigationFlag = True
                My.Forms.EntryForm.SelectedMode = My.Forms.EntryForm.ModeFirst
                My.Forms.EntryForm.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same gate as OpenPrimaryDetail, applied to FirstDocumentForm with Choice02.
    ''' OpenSecondaryDetailB differs only in passing Choice01. While the form is visible, a click
    ''' changes nothing, not even SelectedChoice.
    ''' </summary>
    Private Sub OpenSecondaryDetailA(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If My.Forms.FirstDocumentForm.Visible = False Then

            If (DataHelpers.BusyFlag = False) And (DataHelpers.LockFlag = False) Then
                If MainToolStrip.Visible Then
                    MainToolStrip.Visible = False
                    My.Forms.FirstDocumentForm.MenuHidden = True
                End If

                DataHelpers.NavigationFlag = True
                My.Forms.FirstDocumentForm.SelectedChoice = BalanceTools.Choice02
                My.Forms.FirstDocumentForm.Show()
            End If
        End If
    End Sub

    Private Sub OpenSecondaryDetailB(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If My.Forms.FirstDocumentForm.Visible = False Then


            If (DataHelpers.BusyFlag = False) And (DataHelpers.LockFlag = False) Then
                If MainToolStrip.Visible Then
                    MainToolStrip.Visible = False
                    My.Forms.FirstDocumentForm.MenuHidden = True
                End If

                DataHelpers.NavigationFlag = True
                My.Forms.FirstDocumentForm.SelectedChoice = BalanceTools.Choice01
                My.Forms.FirstDocumentForm.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' SecondDocumentForm counterparts of the two handlers above: this one passes Choice02 and
    ''' OpenTertiaryDetailB passes Choice01.
    ''' </summary>
    Private Sub OpenTertiaryDetailA(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If My.Forms.SecondDocumentForm.Visible = False Then

            If (DataHelpers.BusyFlag = False) And (DataHelpers.LockFlag = False) Then
                If MainToolStrip.Visible Then
                    MainToolStrip.Visible = False
                    My.Forms.SecondDocumentForm.MenuHidden = True
                End If

                DataHelpers.NavigationFlag = True
                My.Forms.SecondDocumentForm.SelectedChoice = BalanceTools.Choice02
                My.Forms.SecondDocumentForm.Show()
            End If

        End If
    End Sub

    Private Sub OpenTertiaryDetailB(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If My.Forms.SecondDocumentForm.Visible = False Then

            If (DataHelpers.BusyFlag = False) And (DataHelpers.LockFlag = False) Then
                If MainToolStrip.Visible Then
                    MainToolStrip.Visible = False
                    My.Forms.SecondDocumentForm.MenuHidden = True
                End If

                DataHelpers.NavigationFlag = True
                My.Forms.SecondDocumentForm.SelectedChoice = BalanceTools.Choice01
                My.Forms.SecondDocumentForm.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the handlers above, there is no check on whether BrowseForm is visible; only the busy
    ''' and lock flags gate it.
    ''' </summary>
    Private Sub OpenBrowseWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If (DataHelpers.BusyFlag = False) And (DataHelpers.LockFlag = False) Then
            If MainToolStrip.Visible Then
                MainToolStrip.Visible = False
                My.Forms.BrowseForm.MenuHidden = True
            End If

            DataHelpers.NavigationFlag = True
            My.Forms.BrowseForm.Show()
        End If

    End Sub

    ''' <summary>
    ''' Only the busy and lock flags gate this one. The toolbar and NavigationFlag are left
    ''' untouched.
    ''' </summary>
    Private Sub ShowWindowV(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (DataHelpers.BusyFlag = False) And (DataHelpers.LockFlag = False) Then
            My.Forms.ViewForm.Show()

        End If
    End Sub

    ''' <summary>
    ''' Has no busy or lock gate and hides the toolbar unconditionally. Filtered is only ever set to
    ''' True in this file, so it stays True on the default instance for later openings, such as
    ''' ReopenAoWithModeT and ReopenAoWithModeU.
    ''' </summary>
    Private Sub OpenPaymentWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)

        My.Forms.PaymentForm.Filtered = True

        MainToolStrip.Visible = False
        My.Forms.PaymentForm.SelectedMode = My.Forms.PaymentForm.ModeFirst
        My.Forms.PaymentForm.Show()
    End Sub

    ''' <summary>
    ''' Opens ReportForm in ModeDefault with Choice50 and marks it as opened from the menu.
    ''' OpenReportBmAlt is identical except that it passes Choice51.
    ''' </summary>
    Private Sub OpenReportBm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False

        My.Forms.ReportForm.SelectedMode = My.Forms.ReportForm.ModeDefault
        My.Forms.ReportForm.SelectedChoice = BalanceTools.Choice50
        My.Forms.ReportForm.OpenedFromMenu = True
        My.Forms.ReportForm.Show()
    End Sub

    Private Sub OpenAnalysisWindow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.AnalysisForm.Show()
    End Sub

    ''' <summary>
    ''' Changes only SelectedMode. Filtered keeps whatever an earlier handler left on PaymentForm.
    ''' </summary>
    Private Sub ReopenAoWithModeT(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False

        My.Forms.PaymentForm.SelectedMode = My.Forms.PaymentForm.ModeSecond
        My.Forms.PaymentForm.Show()

    End Sub

    Private Sub ReopenAoWithModeU(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False

        My.Forms.PaymentForm.SelectedMode = My.Forms.PaymentForm.ModeThird
        My.Forms.PaymentForm.Show()

    End Sub

    ''' <summary>
    ''' Forces Filtered before choosing ModeSecond. OpenAoFilteredU does the same with ModeThird.
    ''' </summary>
    Private Sub OpenAoFilteredT(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False

        My.Forms.PaymentForm.Filtered = True


        My.Forms.PaymentForm.SelectedMode = My.Forms.PaymentForm.ModeSecond
        My.Forms.PaymentForm.Show()
    End Sub

    Private Sub OpenAoFilteredU(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False

        My.Forms.PaymentForm.Filtered = True


        My.Forms.PaymentForm.SelectedMode = My.Forms.PaymentForm.ModeThird
        My.Forms.PaymentForm.Show()
    End Sub

    ''' <summary>
    ''' Clears NavigationFlag before opening, which is the opposite of what the gated handlers do.
    ''' </summary>
    Private Sub OpenWindowI(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataHelpers.NavigationFlag = False
        MainToolStrip.Visible = False
        My.Forms.SummaryForm.StandaloneMode = True
        My.Forms.SummaryForm.Show()
    End Sub

    Private Sub OpenWindowAr(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.StatementForm.StandaloneMode = True

        My.Forms.StatementForm.Show()
    End Sub

    ''' <summary>
    ''' ListForm is shown first. The calling thread then blocks for 500 ms, and only afterwards does
    ''' RefreshList run on the now-visible form.
    ''' </summary>
    Private Sub OpenWindowCAndRefresh(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False

        My.Forms.ListForm.Show()
        System.Threading.Thread.Sleep(500)
        My.Forms.ListForm.RefreshList()
    End Sub


    ''' <summary>
    ''' Sets MenuHidden unconditionally, unlike OpenPrimaryDetail. It selects ViewOptionB and
    ''' ModeSecond. Neither view option is ever set back to False in this file, so values from
    ''' earlier calls persist on the instance.
    ''' </summary>
    Private Sub OpenAuWithModeM(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.EntryForm.MenuHidden = True
        My.Forms.EntryForm.ViewOptionB = True
        My.Forms.EntryForm.SelectedMode = My.Forms.EntryForm.ModeSecond
        My.Forms.EntryForm.Show()
    End Sub

    Private Sub OpenWindowS(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.LedgerForm.SelectedMode = My.Forms.LedgerForm.ModeAlternate
        My.Forms.LedgerForm.Show()
    End Sub

    Private Sub OpenReportBmAlt(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ReportForm.SelectedMode = My.Forms.ReportForm.ModeDefault
        My.Forms.ReportForm.SelectedChoice = BalanceTools.Choice51
        My.Forms.ReportForm.OpenedFromMenu = True
        My.Forms.ReportForm.Show()
    End Sub

    Private Sub OpenWindowAe(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.DetailForm.AutoOpen = False

        My.Forms.DetailForm.Show()
    End Sub

    ''' <summary>
    ''' OpenAuModeWi, OpenAuModeO and OpenAuModeN clear NavigationFlag and set ViewOptionA. They
    ''' differ only in the mode they pass: ModeSecond, ModeFourth and ModeThird respectively.
    ''' </summary>
    Private Sub OpenAuModeWi(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataHelpers.NavigationFlag = False
        MainToolStrip.Visible = False
        My.Forms.EntryForm.MenuHidden = True
        My.Forms.EntryForm.ViewOptionA = True
        My.Forms.EntryForm.SelectedMode = My.Forms.EntryForm.ModeSecond
        My.Forms.EntryForm.Show()
    End Sub

    Private Sub OpenAuModeO(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataHelpers.NavigationFlag = False
        MainToolStrip.Visible = False
        My.Forms.EntryForm.MenuHidden = True
        My.Forms.EntryForm.ViewOptionA = True
        My.Forms.EntryForm.SelectedMode = My.Forms.EntryForm.ModeFourth
        My.Forms.EntryForm.Show()
    End Sub

    Private Sub OpenAuModeN(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataHelpers.NavigationFlag = False
        MainToolStrip.Visible = False
        My.Forms.EntryForm.MenuHidden = True
        My.Forms.EntryForm.ViewOptionA = True
        My.Forms.EntryForm.SelectedMode = My.Forms.EntryForm.ModeThird
        My.Forms.EntryForm.Show()
    End Sub

    Private Sub OpenWindowBc(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.RegisterForm.Show()
    End Sub

    ''' <summary>
    ''' OpenAiWindowZ, OpenAiWindowL and OpenAiWindowM open RateForm in ModeFirst, ModeSecond and
    ''' ModeThird respectively.
    ''' </summary>
    Private Sub OpenAiWindowZ(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.RateForm.SelectedMode = My.Forms.RateForm.ModeFirst
        My.Forms.RateForm.Show()
    End Sub

    ''' <summary>
    ''' The ReturnForm handlers only ever set SummaryView, DetailView and TotalsView to True, never
    ''' to False. Flags from an earlier opening therefore remain set on the default instance.
    ''' </summary>
    Private Sub OpenAtWindowS(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ReturnForm.SummaryView = True
        My.Forms.ReturnForm.SelectedChoice = BalanceTools.Choice35
        My.Forms.ReturnForm.Show()
    End Sub

    Private Sub OpenAtWindowQ(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ReturnForm.SummaryView = True
        My.Forms.ReturnForm.SelectedChoice = BalanceTools.Choice33
        My.Forms.ReturnForm.Show()
    End Sub

    Private Sub OpenAtWindowJ(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ReturnForm.SelectedChoice = BalanceTools.Choice33
        My.Forms.ReturnForm.DetailView = True
        My.Forms.ReturnForm.Show()
    End Sub

    ''' <summary>
    ''' Forwards the click, with the same sender and event arguments, to ContinueToNextStep.
    ''' </summary>
    Private Sub ForwardDefaultClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.ContinueToNextStep(sender, e)
    End Sub

    Private Sub OpenAtWindowT(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False

        My.Forms.ReturnForm.TotalsView = True
        My.Forms.ReturnForm.SelectedChoice = BalanceTools.Choice33

        My.Forms.ReturnForm.DetailView = True
        My.Forms.ReturnForm.Show()
    End Sub

    ''' <summary>
    ''' The five GroupForm handlers differ only in which StringTable entry becomes FilterText.
    ''' CachedString700 is the same entry that the grid code uses as a mode tag.
    ''' </summary>
    Private Sub OpenAkWithPN(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False


        My.Forms.GroupForm.FilterText = Localization.StringTable.GroupFilterText
        My.Forms.GroupForm.Show()
    End Sub

    Private Sub OpenAkWithGM(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False

        My.Forms.GroupForm.FilterText = Localization.StringTable.CachedString700
        My.Forms.GroupForm.Show()
    End Sub

    Private Sub OpenAkWithNq(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False

        My.Forms.GroupForm.FilterText = Localization.StringTable.CachedText1437
        My.Forms.GroupForm.Show()
    End Sub

    Private Sub OpenAkWithCaA(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.GroupForm.FilterText = Localization.StringTable.StringEntry10868
        My.Forms.GroupForm.Show()
    End Sub

    Private Sub OpenAkWithBhL(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.GroupForm.FilterText = Localization.StringTable.CachedText6210

        My.Forms.GroupForm.Show()
    End Sub

    ''' <summary>
    ''' Opens ListForm in ModeAlternate without the refresh step that OpenWindowCAndRefresh
    ''' performs.
    ''' </summary>
    Private Sub OpenCWindowIie(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False

        My.Forms.ListForm.SelectedMode = My.Forms.ListForm.ModeAlternate

        My.Forms.ListForm.Show()
    End Sub

    Private Sub OpenAiWindowL(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.RateForm.SelectedMode = My.Forms.RateForm.ModeSecond
        My.Forms.RateForm.Show()
    End Sub

    Private Sub OpenAiWindowM(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.RateForm.SelectedMode = My.Forms.RateForm.ModeThird
        My.Forms.RateForm.Show()
    End Sub

    ''' <summary>
    ''' Runs the command line formed by concatenating the startup path, a StringTable entry and
    ''' DataHelpers.ArchiveRoot, with the new window focused. The returned process id is discarded,
    ''' and the toolbar is not hidden.
    ''' </summary>
    Private Sub LaunchExternalProgram(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Shell(Application.StartupPath & Localization.StringTable.Text30536 & DataHelpers.ArchiveRoot, AppWinStyle.NormalFocus)
    End Sub

    Private Sub OpenWindowAT(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.ToolsForm.Show()
    End Sub

    Private Sub OpenAwWindow2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.MaintenanceForm.StandaloneMode = True
        My.Forms.MaintenanceForm.Show()
    End Sub

    ''' <summary>
    ''' OpenAqWindowK and OpenAqWindowL open BalanceForm in ModeFirst and ModeSecond respectively.
    ''' </summary>
    Private Sub OpenAqWindowK(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False

        My.Forms.BalanceForm.SelectedMode = My.Forms.BalanceForm.ModeFirst

        My.Forms.BalanceForm.Show()
    End Sub

    Private Sub OpenAqWindowL(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainToolStrip.Visible = False
        My.Forms.BalanceForm.SelectedMode = My.Forms.BalanceForm.ModeSecond

        My.Forms.BalanceForm.Show()
    End Sub

    ''' <summary>
    ''' Undoes what LoadGridAndTotals does when focusGrid is True: it hides the second panel and
    ''' re-enables the fourth panel.
    ''' </summary>
    Private Sub ShowGridPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GetSecondPanel.Visible = False
        Me.GetFourthPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Works on ContentPanel2 and OverlayPanel, which nothing else in this file touches.
    ''' </summary>
    Private Sub ShowEuPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.ContentPanel2.Enabled = True
        Me.OverlayPanel.Visible = False
    End Sub

    ''' <summary>
    ''' If InfoForm is already visible it is activated and raised to the front. Otherwise it is
    ''' shown.
    ''' </summary>
    Private Sub ActivateOrShowAv(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If My.Forms.InfoForm.Visible Then


            My.Forms.InfoForm.Activate()
            My.Forms.InfoForm.BringToFront()

        Else
            My.Forms.InfoForm.Show()


        End If
    End Sub

    ''' <summary>
    ''' Recomputes the two sets of four total labels according to DetailsGrid.Tag. FirstModeTag
    ''' refreshes the first set from the Choice27 query, CachedString700 refreshes the second set
    ''' from Choice28, and AllModesTag refreshes both. Passing NoModeTag leaves the Tag and panels
    ''' unchanged, but the grid is still cleared and refilled. After an AllModesTag refresh,
    ''' therefore, the grid holds the Choice28 rows while the Tag is still AllModesTag.
    ''' </summary>
    Private Sub RefreshSummaryLabels()

        If Me.DetailsGrid.Tag = Localization.StringTable.FirstModeTag() Or Me.DetailsGrid.Tag = Localization.StringTable.AllModesTag() Then
            Try

                ' totals(0) to totals(3) are the sums of the second to fifth grid columns, and
                ' each is converted implicitly to label text. Any exception inside the Try skips
                ' the remaining assignments, so those labels keep their old text.
                Dim totals As Double() = Me.LoadGridAndTotals(Localization.StringTable.StringAt12311 & BalanceTools.Choice27 & Localization.StringTable.Text30537(), False, Localization.StringTable.NoModeTag())
                Me.GetTwelfthLabel.Text = totals(0)
                Me.GetTenthLabel.Text = totals(1)
                Me.GetEighthLabel.Text = totals(2)
                Me.GetSixthLabel.Text = totals(3)

            Catch ex As Exception

            End Try
        End If
        If Me.DetailsGrid.Tag = Localization.StringTable.CachedString700() Or Me.DetailsGrid.Tag = Localization.StringTable.AllModesTag() Then
            Try

                Dim totals As Double() = Me.LoadGridAndTotals(Localization.StringTable.StringAt12311 & BalanceTools.Choice28 & Localization.StringTable.Text30537(), False, Localization.StringTable.NoModeTag())
                Me.GetFourthLabel.Text = totals(0)
                Me.GetThirdLabel.Text = totals(1)
                Me.GetSecondLabel.Text = totals(2)
                Me.GetFirstLabel.Text = totals(3)

            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Acts only when the grid has a current row. With FirstModeTag it loads that row's record into
    ''' FirstDocumentForm. With CachedString700 it opens SecondDocumentForm filtered on that row.
    ''' With any other Tag, AllModesTag included, the toolbar is still hidden and NavigationFlag is
    ''' still set, but no form opens.
    ''' </summary>
    Private Sub OpenSelectedRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsNothing(Me.DetailsGrid.CurrentRow) Then

            MainToolStrip.Visible = False
            DataHelpers.NavigationFlag = True
            If Me.DetailsGrid.Tag = Localization.StringTable.FirstModeTag Then

                My.Forms.FirstDocumentForm.MenuHidden = True
                My.Forms.FirstDocumentForm.Show()


                ' The sixth column holds the value that LoadGridAndTotals read from
                ' RecordIdColumnKey. RecordId is assigned after Show, and only then is the load
                ' button clicked.
                My.Forms.FirstDocumentForm.RecordId = Me.DetailsGrid.CurrentRow.Cells(Me.GetSixthColumn().Name).Value
                My.Forms.FirstDocumentForm.RecordIdBox.SetHelpValue(My.Forms.FirstDocumentForm.RecordId)

                ' PerformClick runs the load button's Click handler on the already-shown form,
                ' using the id that was just placed in RecordId and its help box.
                My.Forms.FirstDocumentForm.LoadButton.PerformClick()
            ElseIf Me.DetailsGrid.Tag = Localization.StringTable.CachedString700 Then

                My.Forms.SecondDocumentForm.MenuHidden = True

                ' In this branch FilterText is set before Show. The filter is a StringTable prefix
                ' followed by the row's sixth-column value.
                My.Forms.SecondDocumentForm.FilterText = Localization.StringTable.GetString8785 & Me.DetailsGrid.CurrentRow.Cells(Me.GetSixthColumn().Name).Value

                My.Forms.SecondDocumentForm.Show()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Clears DetailsGrid, then runs the Text30538 prefix followed by query, adding one grid row
    ''' per record. It returns the running sums of the second through fifth columns. For example,
    ''' two rows whose second column holds 10 and 5 give totals(0) = 15. Because the grid is cleared
    ''' up front, a failed query leaves it empty, or holding only the rows read before the failure.
    ''' </summary>
    Private Function LoadGridAndTotals(Optional ByVal query As String = "", Optional ByVal focusGrid As Boolean = False, Optional ByVal mode As String = "") As Double()
        Dim rowIndex As Integer = 0
        ' Double(3) creates four elements, indices 0 to 3, each starting at zero. An empty result
        ' therefore returns {0, 0, 0, 0}.
        Dim totals As Double() = New Double(3) {}
        Dim command As OleDb.OleDbCommand = Nothing
        Dim reader As OleDb.OleDbDataReader = Nothing
        Try


            Me.DetailsGrid.Rows.Clear()


            command = New OleDb.OleDbCommand(Localization.StringTable.Text30538 & query, DataHelpers.Db.connectionString)
            reader = command.ExecuteReader()
            While reader.Read()
                ' The grid was cleared first, so rowIndex always points at the row that was just
                ' added.
                Me.DetailsGrid.Rows.Add(1)

                Me.DetailsGrid.Item(Me.GetFirstColumn.Name, rowIndex).Value = reader(Localization.StringTable.NameColumnKey()).ToString.Trim()
                Me.DetailsGrid.Item(Me.GetSecondColumn.Name, rowIndex).Value = reader(Localization.StringTable.CachedString14889)
                Me.DetailsGrid.Item(Me.GetThirdColumn.Name, rowIndex).Value = reader(Localization.StringTable.ResolveString28700)
                Me.DetailsGrid.Item(Me.GetFourthColumn.Name, rowIndex).Value = reader(Localization.StringTable.ResolveString28702)
                Me.DetailsGrid.Item(Me.GetFifthColumn.Name, rowIndex).Value = reader(Localization.StringTable.LastAmountColumnKey)
                Me.DetailsGrid.Item(Me.GetSixthColumn.Name, rowIndex).Value = reader(Localization.StringTable.RecordIdColumnKey)
                ' Sums are read back from the grid cells and converted implicitly to Double. A
                ' DBNull or non-numeric value throws here and jumps to the Catch. The row already
                ' added stays in the grid, and the totals keep only the earlier rows.
                totals(0) += Me.DetailsGrid.Item(Me.GetSecondColumn().Name, rowIndex).Value
                totals(1) += Me.DetailsGrid.Item(Me.GetThirdColumn.Name, rowIndex).Value
                totals(2) += Me.DetailsGrid.Item(Me.GetFourthColumn.Name, rowIndex).Value
                totals(3) += Me.DetailsGrid.Item(Me.GetFifthColumn().Name, rowIndex).Value
                rowIndex += 1
            End While
            ' On success the shared helper closes the query. The Catch block closes the reader and
            ' disposes the command itself.
            DataHelpers.CloseQuery(command, reader, Nothing)

        Catch
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            If command IsNot Nothing Then command.Dispose()
            ' Err.Description holds the message of the exception that was just caught.
            MsgBox(Err.Description)
        End Try

        ' The label, Tag and panels change only when at least one row loaded and mode is not
        ' NoModeTag. If a query returns no rows, the previous Tag stays in place.
        If Me.DetailsGrid.RowCount > 0 Then
            If mode <> Localization.StringTable.NoModeTag() Then
                ' IIf picks the label prefix: CachedString793 for FirstModeTag and GetString11727
                ' for every other mode. Text30539 is then appended.
                Me.GetFourteenthLabel.Text = IIf(mode = Localization.StringTable.FirstModeTag(), Localization.StringTable.CachedString793(), Localization.StringTable.GetString11727) & Localization.StringTable.Text30539()

                Me.DetailsGrid.Tag = mode

                ' FirstModeTag and CachedString700 show the second panel and the seventh button.
                ' AllModesTag hides the button and leaves the second panel's visibility as it was.
                If mode = Localization.StringTable.FirstModeTag() Or mode = Localization.StringTable.CachedString700() Then
                    Me.GetSecondPanel.Visible = True
                    Me.GetSeventhButton.Visible = True
                Else
                    Me.GetSeventhButton.Visible = False
                End If

                ' When focusGrid is set, the fourth panel is disabled and the grid panel is raised
                ' and focused. ShowGridPanel reverses this.
                If focusGrid Then
                    Me.GetFourthPanel.Enabled = False
                    Me.GetSecondPanel.BringToFront()

                    Me.DetailsGrid.Focus()
                End If

            End If

        End If
        Return totals

    End Function

    ''' <summary>
    ''' Empty handler, so the event it receives has no effect.
    ''' </summary>
    Private Sub HandleNoOpM(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' LoadAgqaPage and LoadAgqbPage both query Choice27 under FirstModeTag. They differ only in
    ''' the suffix (Text30540 or Text30541) and in the SelectedChoice stored on FirstDocumentForm
    ''' (Choice01 or Choice02).
    ''' </summary>
    Private Sub LoadAgqaPage(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.FirstDocumentForm.SelectedChoice = BalanceTools.Choice01
        Me.LoadGridAndTotals(Localization.StringTable.StringAt12311 & BalanceTools.Choice27 & Localization.StringTable.Text30540, True, Localization.StringTable.FirstModeTag)
    End Sub

    Private Sub LoadAgqbPage(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.FirstDocumentForm.SelectedChoice = BalanceTools.Choice02
        Me.LoadGridAndTotals(Localization.StringTable.StringAt12311 & BalanceTools.Choice27 & Localization.StringTable.Text30541, True, Localization.StringTable.FirstModeTag)
    End Sub

    Private Sub HandleNoOpN(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Queries Choice28 under AllModesTag with suffix Text30542, so OpenSelectedRecord opens
    ''' nothing from these rows.
    ''' </summary>
    Private Sub LoadDefaultPageN(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LoadGridAndTotals(Localization.StringTable.StringAt12311 & BalanceTools.Choice28 & Localization.StringTable.Text30542, True, Localization.StringTable.AllModesTag)
    End Sub

    ''' <summary>
    ''' LoadVaPageA and LoadVaPageB mirror the Agq pair, using Choice28 with the CachedString700 tag
    ''' and setting SelectedChoice on SecondDocumentForm.
    ''' </summary>
    Private Sub LoadVaPageA(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.SecondDocumentForm.SelectedChoice = BalanceTools.Choice01
        Me.LoadGridAndTotals(Localization.StringTable.StringAt12311 & BalanceTools.Choice28 & Localization.StringTable.Text30540, True, Localization.StringTable.CachedString700)
    End Sub

    Private Sub LoadVaPageB(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.SecondDocumentForm.SelectedChoice = BalanceTools.Choice02
        Me.LoadGridAndTotals(Localization.StringTable.StringAt12311 & BalanceTools.Choice28 & Localization.StringTable.Text30541, True, Localization.StringTable.CachedString700)
    End Sub

    ''' <summary>
    ''' Uses the same Text30537 suffix that RefreshSummaryLabels passes for its Choice28 totals, but
    ''' here under AllModesTag and with focus moved to the grid.
    ''' </summary>
    Private Sub LoadDefaultPage(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LoadGridAndTotals(Localization.StringTable.StringAt12311 & BalanceTools.Choice28 & Localization.StringTable.Text30537, True, Localization.StringTable.AllModesTag)
    End Sub

End Class
End Namespace
