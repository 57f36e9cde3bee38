' Closes the main MDI window and dispatches its keyboard shortcuts. On close, the two data handles
' are released and the app either ends the process or returns to the startup form, depending on
' DataHelpers.ExitRequested. Key presses with Alt held (and shortcuts not disabled) open entry,
' lookup and list forms, each guarded by the shared DataHelpers busy, exit and read-only flags.
' Other keys handle F1 field help and Escape, which steps back through the visible panels before
' asking to exit. Before most child forms are shown, the main toolbar is hidden and the child form
' is told via ToolbarHidden.
Imports mySWTOOL
Imports mySWTOOL.melraRel

Namespace App.Forms
Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Menu items are declared WithEvents so handler methods in the partial class can attach to
    ''' their events through Handles clauses.
    ''' </summary>
    Friend WithEvents purchaseMsmeDueRegisterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents menuSeparator As ToolStripSeparator
    Friend WithEvents customerListItem As ToolStripMenuItem
    Friend WithEvents bulkGstRateUpdateItem As ToolStripMenuItem
    Friend WithEvents gstr2BToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents imsItem As ToolStripMenuItem
    Friend WithEvents miscMenuItem As ToolStripMenuItem

    Private Sub OnMainFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Both data handles are released on every close, whichever branch runs next, so a return
        ' to the startup form begins without them.
        DataHelpers.DataConnection.Release(DataHelpers.DataConnection)
        DataHelpers.Db.Release(DataHelpers.Db)
        ' When an exit was requested, the accessor is also released and End stops the process at
        ' once, so no further form events run; otherwise the accessor is kept and only the main
        ' window goes away.
        If DataHelpers.ExitRequested Then
            DataHelpers.Accessor.Release(DataHelpers.Accessor)
            End
        Else
            ' The open company id is handed to the startup form before it is shown again.
            My.Forms.StartupForm.CompanyId = DataHelpers.CurrentCompanyId
            My.Forms.StartupForm.Show()
        End If
    End Sub

    Private Sub OnMainFormKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Alt shortcuts apply only while DataHelpers.ShortcutsDisabled is False; with it True,
        ' even Alt key presses fall through to the F1/Escape branch below.
        If e.Alt And Not DataHelpers.ShortcutsDisabled Then
            ' Handled is set for every Alt key press, including keys that match none of the cases
            ' below.
            e.Handled = True
            If e.KeyCode = Keys.K Then
                Try
                    ' Shell runs the command text from the string table; if launching it throws,
                    ' the Catch reads the VB Err object, which is filled from the caught
                    ' exception, and shows its description.
                    Shell(Localization.StringTable.Text30503, AppWinStyle.NormalFocus)
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                End Try
            ElseIf e.KeyCode = Keys.W Then
                If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                    My.Forms.CompanyInfoForm.Show()
                End If
            ElseIf e.KeyCode = Keys.L Then
                If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                    ' The toolbar is hidden only if it is showing, and only then is ToolbarHidden
                    ' set, so the flag marks a toolbar hidden by this shortcut rather than one
                    ' already hidden.
                    If MainToolStrip.Visible Then
                        MainToolStrip.Visible = False
                        My.Forms.LookupForm.ToolbarHidden = True
                    End If
                    ' Mode is reset before Show so the lookup form opens in its default mode,
                    ' whatever it was last left in.
                    My.Forms.LookupForm.Mode = My.Forms.LookupForm.DefaultMode
                    My.Forms.LookupForm.Show()
                End If
            ElseIf e.KeyCode = Keys.P Then
                ' Alt+P is ignored while the selection form is already open, so its SourceKind is
                ' not changed under it.
                If Not My.Forms.SelectionForm.Visible Then
                    If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                        If MainToolStrip.Visible Then
                            MainToolStrip.Visible = False
                            My.Forms.SelectionForm.ToolbarHidden = True
                        End If

                        If My.Forms.VoucherForm.Visible Then
                            ' VB And binds tighter than Or, so this reads as sales mode, or
                            ' mixed/alternate mode with FirstOption checked; And and Or do not
                            ' short-circuit, so every operand is evaluated.
                            If My.Forms.VoucherForm.Mode = My.Forms.VoucherForm.SalesMode Or (My.Forms.VoucherForm.Mode = My.Forms.VoucherForm.MixedMode Or My.Forms.VoucherForm.Mode = My.Forms.VoucherForm.AlternateMode) And My.Forms.VoucherForm.FirstOption.Checked Then
                                ' SourceKind is picked from whichever voucher field has focus;
                                ' with RemarksBox focused, none of the branches assign, and
                                ' SourceKind keeps its previous value.
                                If My.Forms.VoucherForm.PartyBox.Focused Then
                                    My.Forms.SelectionForm.SourceKind = BalanceTools.Choice26
                                ElseIf My.Forms.VoucherForm.ItemBox.Focused Then
                                    My.Forms.SelectionForm.SourceKind = BalanceTools.Choice35
                                ElseIf My.Forms.VoucherForm.LedgerBox.Focused Then
                                    My.Forms.SelectionForm.SourceKind = BalanceTools.Choice40
                                ElseIf Not My.Forms.VoucherForm.RemarksBox.Focused Then
                                    My.Forms.SelectionForm.SourceKind = BalanceTools.Choice29
                                End If
                            ElseIf My.Forms.VoucherForm.Mode = My.Forms.VoucherForm.PurchaseMode Or (My.Forms.VoucherForm.Mode = My.Forms.VoucherForm.MixedMode Or My.Forms.VoucherForm.Mode = My.Forms.VoucherForm.AlternateMode) And My.Forms.VoucherForm.SecondOption.Checked Then
                                If My.Forms.VoucherForm.PartyBox.Focused Then
                                    My.Forms.SelectionForm.SourceKind = BalanceTools.Choice26
                                ElseIf My.Forms.VoucherForm.LedgerBox.Focused Then
                                    My.Forms.SelectionForm.SourceKind = BalanceTools.Choice40
                                ElseIf My.Forms.VoucherForm.ItemBox.Focused And My.Forms.VoucherForm.UseAlternateItem Then
                                    My.Forms.SelectionForm.SourceKind = BalanceTools.Choice47
                                ElseIf My.Forms.VoucherForm.ItemBox.Focused And Not My.Forms.VoucherForm.UseAlternateItem Then
                                    My.Forms.SelectionForm.SourceKind = BalanceTools.Choice33
                                ElseIf Not My.Forms.VoucherForm.RemarksBox.Focused Then
                                    My.Forms.SelectionForm.SourceKind = BalanceTools.Choice38
                                End If
                            End If
                        ElseIf My.Forms.BillEntryForm.Visible Then
                            ' On the bill entry form, the party and item fields both lead to the
                            ' same kind; if neither the voucher nor the bill form is visible,
                            ' SourceKind is not set here.
                            If My.Forms.BillEntryForm.PartyBox.Focused Then
                                My.Forms.SelectionForm.SourceKind = BalanceTools.Choice27
                            ElseIf My.Forms.BillEntryForm.ItemBox.Focused Then
                                My.Forms.SelectionForm.SourceKind = BalanceTools.Choice27
                            End If
                        End If
                        ' Mode is set after SourceKind and just before Show, so the form opens in
                        ' its default mode with the kind chosen above.
                        My.Forms.SelectionForm.Mode = My.Forms.SelectionForm.DefaultMode
                        My.Forms.SelectionForm.Show()
                    End If
                End If
            ElseIf e.KeyCode = Keys.F4 Then
                ' Alt+F4 goes through ConfirmExit, the same route Escape takes when no panel is
                ' open.
                ConfirmExit(sender, e)
            ElseIf e.KeyCode = Keys.G Then
                ' Alt+G opens the general entry form without the busy, exit-requested or read-only
                ' checks that the other entry shortcuts apply.
                If MainToolStrip.Visible Then
                    MainToolStrip.Visible = False
                    My.Forms.GeneralEntryForm.ToolbarHidden = True
                End If
                ' ChildFormOpened is set before each entry form is shown, by every shortcut that
                ' opens one.
                DataHelpers.ChildFormOpened = True
                My.Forms.GeneralEntryForm.Show()
            ElseIf e.KeyCode = Keys.B Then
                ' Alt+B and Alt+S open the same bill entry form and differ only in EntryType
                ' (Choice02 for B, Choice01 for S); both are blocked in read-only mode and while
                ' the form is already open.
                If Not DataHelpers.IsReadOnlyMode Then
                    If Not My.Forms.BillEntryForm.Visible Then
                        If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                            If MainToolStrip.Visible Then
                                MainToolStrip.Visible = False
                                My.Forms.BillEntryForm.ToolbarHidden = True
                            End If
                            DataHelpers.ChildFormOpened = True
                            My.Forms.BillEntryForm.EntryType = BalanceTools.Choice02
                            My.Forms.BillEntryForm.Show()
                        End If
                    End If
                End If
            ElseIf e.KeyCode = Keys.S Then
                If Not DataHelpers.IsReadOnlyMode Then
                    If Not My.Forms.BillEntryForm.Visible Then
                        If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                            If MainToolStrip.Visible Then
                                MainToolStrip.Visible = False
                                My.Forms.BillEntryForm.ToolbarHidden = True
                            End If
                            DataHelpers.ChildFormOpened = True
                            My.Forms.BillEntryForm.EntryType = BalanceTools.Choice01
                            My.Forms.BillEntryForm.Show()
                        End If
                    End If
                End If
            ElseIf e.KeyCode = Keys.C Then
                ' Alt+C and Alt+R likewise share the receipt entry form, with EntryType Choice02
                ' for C and Choice01 for R.
                If Not DataHelpers.IsReadOnlyMode Then
                    If Not My.Forms.ReceiptEntryForm.Visible Then
                        If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                            If MainToolStrip.Visible Then
                                MainToolStrip.Visible = False
                                My.Forms.ReceiptEntryForm.ToolbarHidden = True
                            End If
                            DataHelpers.ChildFormOpened = True
                            My.Forms.ReceiptEntryForm.EntryType = BalanceTools.Choice02
                            My.Forms.ReceiptEntryForm.Show()
                        End If
                    End If
                End If
            ElseIf e.KeyCode = Keys.R Then
                If Not DataHelpers.IsReadOnlyMode Then
                    If Not My.Forms.ReceiptEntryForm.Visible Then
                        If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                            If MainToolStrip.Visible Then
                                MainToolStrip.Visible = False
                                My.Forms.ReceiptEntryForm.ToolbarHidden = True
                            End If
                            DataHelpers.ChildFormOpened = True
                            My.Forms.ReceiptEntryForm.EntryType = BalanceTools.Choice01
                            My.Forms.ReceiptEntryForm.Show()
                        End If
                    End If
                End If
            ElseIf e.KeyCode = Keys.J Then
                ' Alt+J checks read-only, busy and exit state but not whether the journal form is
                ' already visible, so Show is called again on an open form.
                If Not DataHelpers.IsReadOnlyMode Then
                    If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                        If MainToolStrip.Visible Then
                            MainToolStrip.Visible = False
                            My.Forms.JournalForm.ToolbarHidden = True
                        End If
                        DataHelpers.ChildFormOpened = True
                        My.Forms.JournalForm.Show()
                    End If
                End If
            ElseIf e.KeyCode = Keys.F2 Then
                ' Alt+F2 and Alt+F3 open the voucher form in sales and purchase mode respectively,
                ' only when it is not already visible, so the mode of an open voucher is never
                ' switched.
                If Not My.Forms.VoucherForm.Visible Then
                    If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                        If MainToolStrip.Visible Then
                            MainToolStrip.Visible = False
                            My.Forms.VoucherForm.ToolbarHidden = True
                        End If
                        DataHelpers.ChildFormOpened = True
                        My.Forms.VoucherForm.Mode = My.Forms.VoucherForm.SalesMode
                        My.Forms.VoucherForm.Show()
                    End If
                End If
            ElseIf e.KeyCode = Keys.F3 Then
                If Not My.Forms.VoucherForm.Visible Then
                    If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                        If MainToolStrip.Visible Then
                            MainToolStrip.Visible = False
                            My.Forms.VoucherForm.ToolbarHidden = True
                        End If
                        DataHelpers.ChildFormOpened = True
                        My.Forms.VoucherForm.Mode = My.Forms.VoucherForm.PurchaseMode
                        My.Forms.VoucherForm.Show()
                    End If
                End If
            ElseIf e.KeyCode = Keys.D1 Then
                If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                    ' Digit shortcuts Alt+1 to Alt+7 act only while the third panel is visible;
                    ' otherwise the key press is swallowed (Handled was already set) and nothing
                    ' opens.
                    If GetThirdPanel.Visible Then
                        OpenFirstListForm(sender, e)
                    End If
                End If
            ElseIf e.KeyCode = Keys.D2 Then
                If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                    If GetThirdPanel.Visible Then
                        OpenSecondListForm(sender, e)
                    End If
                End If
            ElseIf e.KeyCode = Keys.D3 Then
                If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                    If GetThirdPanel.Visible Then
                        OpenThirdListForm(sender, e)
                    End If
                End If
            ElseIf e.KeyCode = Keys.D4 Then
                If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                    If GetThirdPanel.Visible Then
                        OpenFourthListForm(sender, e)
                    End If
                End If
            ElseIf e.KeyCode = Keys.D5 Then
                If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                    If GetThirdPanel.Visible Then
                        OpenSummaryEditForm(sender, e)
                    End If
                End If
            ElseIf e.KeyCode = Keys.D6 Then
                If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                    If GetThirdPanel.Visible Then
                        OpenAUScreen(sender, e)
                    End If
                End If
            ElseIf e.KeyCode = Keys.D7 Then
                If Not DataHelpers.IsBusy And Not DataHelpers.ExitRequested Then
                    If GetThirdPanel.Visible Then
                        OpenBEScreenFlagged(sender, e)
                    End If
                End If
            End If
        Else
            ' F1 shows the edit help dialog only for the focused control of the active MDI child,
            ' and only when a child and a focused control both exist.
            If e.KeyCode = Keys.F1 Then
                If Not IsNothing(ActiveMdiChild) Then
                    If Not IsNothing(ActiveMdiChild.ActiveControl) Then
                        ' Types are compared by full name, so only exact matches count: a control
                        ' derived from TextBox or ComboBox, other than the listed MyTextbox type,
                        ' gets no help.
                        Dim controlType As String = ActiveMdiChild.ActiveControl.GetType.ToString()
                        If controlType = GetType(imsTools.myTextbox1.MyTextbox).ToString Or controlType = GetType(TextBox).ToString Or controlType = GetType(ComboBox).ToString Then
                            ' The match is made by control name while the voucher form is visible;
                            ' the voucher code field gets the code help id and every other
                            ' qualifying field the default help id.
                            If My.Forms.VoucherForm.Visible And ActiveMdiChild.ActiveControl.Name = My.Forms.VoucherForm.CodeBox.Name Then
                                DataHelpers.ShowEditDialog(ActiveMdiChild.ActiveControl,
                            My.Forms.HelpTopicsForm.CodeHelpId,
                            Localization.StringTable.GetDefaultText(),
                            Localization.StringTable.GetDefaultText(),
                            ActiveMdiChild,
                            Nothing)
                            Else
                                DataHelpers.ShowEditDialog(ActiveMdiChild.ActiveControl,
                             My.Forms.HelpTopicsForm.DefaultHelpId,
                             Localization.StringTable.GetDefaultText(),
                             Localization.StringTable.GetDefaultText(),
                             ActiveMdiChild,
                             Nothing)
                            End If
                        End If
                    End If
                End If
            ElseIf e.KeyCode = Keys.Escape Then
                ' Escape goes back one level at a time, checking the EU panel first, then the
                ' second panel, then the menu panel; only when none is visible does it fall
                ' through to the exit prompt.
                If EuPanel.Visible Then
                    ShowEuPanel(sender, e)
                ElseIf GetSecondPanel.Visible Then
                    ShowGridPanel(sender, e)
                ElseIf MenuPanel.Visible Then
                    ShowMainPanel(sender, e)
                Else
                    ConfirmExit(sender, e)
                End If
            End If
        End If
    End Sub

End Class
End Namespace
