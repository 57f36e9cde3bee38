' Stores a set of report options chosen with check boxes and radio options through database
' commands, and manages opening and closing the options dialog. On load, the dialog is positioned
' and its controls filled. A scalar check then decides whether the options are shown at once or a
' password entry comes first. Saving writes one 1/0 flag per control and then closes the dialog.
' Closing reloads the database values and returns focus to the main window's reports menu. Escape
' and F10 act as keyboard shortcuts for closing and saving.
Imports App.Forms
Imports App.Forms2
Imports Localization

Namespace Reports
Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every option to the database and then closes the dialog through CloseAndRestore, so
    ''' the main window reloads the new values.
    ''' </summary>
    Private Sub SaveSettings(sender As Object, e As EventArgs)
        ' Val turns the scalar result into a number, and non-numeric text becomes 0. A zero result
        ' runs the first command before the main update, so that update always has something to
        ' act on.
        If Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14657(), True).ToString) = 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14658(), True, True, StringTable.GetSourceName())

        ' Builds one command by joining the string-table fragments, placing each control's state
        ' between them as 1 or 0. Each fragment must stay next to its own control. For example,
        ' with ChkBPay1 checked and ChkBPay2 clear, the text begins fragment14659 & "1" &
        ' fragment14660 & "0". Moving or dropping a pair would write a flag against the wrong
        ' fragment.
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14659() & IIf(ChkBPay1.Checked, 1, 0) & StringTable.GetString14660() & IIf(ChkBPay2.Checked, 1, 0) & StringTable.GetString14661() & IIf(Option39.Checked, 1, 0) & StringTable.GetString14662() & IIf(Option32.Checked, 1, 0) & StringTable.GetString14663() & IIf(Option25.Checked, 1, 0) & StringTable.GetString14664() & IIf(Option18.Checked, 1, 0) & StringTable.GetString14665() & IIf(Option11.Checked, 1, 0) & StringTable.GetString14666() & IIf(Option04.Checked, 1, 0) & StringTable.GetString14667() & IIf(IncludeWatermarkBox.Checked, 1, 0) & StringTable.GetString14668() & IIf(IncludeCommentBox.Checked, 1, 0) & StringTable.GetString14669() & IIf(IncludeIndexBox.Checked, 1, 0) & StringTable.GetString14670() & IIf(IncludeNotesBox.Checked, 1, 0) & StringTable.GetString14671() & IIf(ChkBChq1.Checked, 1, 0) & StringTable.GetString14672() & IIf(ChkBChq2.Checked, 1, 0) & StringTable.GetString14673() & IIf(Option38.Checked, 1, 0) & StringTable.GetString14674() & IIf(Option31.Checked, 1, 0) & StringTable.GetString14675() & IIf(Option24.Checked, 1, 0) & StringTable.GetString14676() & IIf(Option17.Checked, 1, 0) & StringTable.GetString14677() & IIf(Option10.Checked, 1, 0) & StringTable.GetString14678() & IIf(Option03.Checked, 1, 0) & StringTable.GetString14679() & IIf(IncludeDraftBox.Checked, 1, 0) & StringTable.GetString14680() & IIf(IncludeReferenceBox.Checked, 1, 0) & StringTable.GetString14681() & IIf(IncludeAppendixBox.Checked, 1, 0) & StringTable.GetString14682() & IIf(IncludeTotalsBox.Checked, 1, 0) & StringTable.GetString14683() & IIf(ChkCPay1.Checked, 1, 0) & StringTable.GetString14684() & IIf(ChkCPay2.Checked, 1, 0) & StringTable.GetString14685() & IIf(Option37.Checked, 1, 0) & StringTable.GetString14686() & IIf(Option30.Checked, 1, 0) & StringTable.GetString14687() & IIf(Option23.Checked, 1, 0) & StringTable.GetString14688() & IIf(Option16.Checked, 1, 0) & StringTable.GetString14689() & IIf(Option09.Checked, 1, 0) & StringTable.GetString14690() & IIf(Option02.Checked, 1, 0) & StringTable.GetString14691() & IIf(IncludeArchiveBox.Checked, 1, 0) & StringTable.GetString14692() & IIf(IncludeApprovalBox.Checked, 1, 0) & StringTable.GetString14693() & IIf(IncludeSummaryBox.Checked, 1, 0) & StringTable.GetString14694() & IIf(IncludePageNumberBox.Checked, 1, 0) & StringTable.GetString14695() & IIf(ChkCRec1.Checked, 1, 0) & StringTable.GetString14696() & IIf(ChkCRec2.Checked, 1, 0) & StringTable.GetString14697() & IIf(Option36.Checked, 1, 0) & StringTable.GetString14698() & IIf(Option29.Checked, 1, 0) & StringTable.GetString14699() & IIf(Option22.Checked, 1, 0) & StringTable.GetString14700() & IIf(Option15.Checked, 1, 0) & StringTable.GetString14701() & IIf(Option08.Checked, 1, 0) & StringTable.GetString14702() & IIf(IncludePrintBox.Checked, 1, 0) & StringTable.GetString14703() & IIf(IncludeHistoryBox.Checked, 1, 0) & StringTable.GetString14704() & IIf(IncludeVersionBox.Checked, 1, 0) & StringTable.GetString14705() & IIf(IncludeGridBox.Checked, 1, 0) & StringTable.GetString14706() & IIf(IncludeTimeBox.Checked, 1, 0) & StringTable.GetString14707() & IIf(ChkJV1.Checked, 1, 0) & StringTable.GetString14708() & IIf(ChkJV2.Checked, 1, 0) & StringTable.GetString14709() & IIf(Option35.Checked, 1, 0) & StringTable.GetString14710() & IIf(Option28.Checked, 1, 0) & StringTable.GetString14711() & IIf(Option21.Checked, 1, 0) & StringTable.GetString14712() & IIf(Option14.Checked, 1, 0) & StringTable.GetString14713() & IIf(Option07.Checked, 1, 0) & StringTable.GetString14714() & IIf(IncludeExportBox.Checked, 1, 0) & StringTable.GetString14715() & IIf(IncludeFiltersBox.Checked, 1, 0) & StringTable.GetString14716() & IIf(IncludeAuthorBox.Checked, 1, 0) & StringTable.GetString14717() & IIf(IncludeBorderBox.Checked, 1, 0) & StringTable.GetString14718() & IIf(IncludeDateBox.Checked, 1, 0) & StringTable.GetString14719() & IIf(ChkPurc1.Checked, 1, 0) & StringTable.GetString14720() & IIf(ChkPurc2.Checked, 1, 0) & StringTable.GetString14721() & IIf(Option34.Checked, 1, 0) & StringTable.GetString14722() & IIf(Option27.Checked, 1, 0) & StringTable.GetString14723() & IIf(Option20.Checked, 1, 0) & StringTable.GetString14724() & IIf(Option13.Checked, 1, 0) & StringTable.GetString14725() & IIf(Option06.Checked, 1, 0) & StringTable.GetString14726() & IIf(IncludeGroupBox.Checked, 1, 0) & StringTable.GetString14727() & IIf(IncludeLinksBox.Checked, 1, 0) & StringTable.GetString14728() & IIf(IncludeCoverBox.Checked, 1, 0) & StringTable.GetString14729() & IIf(IncludeLogoBox.Checked, 1, 0) & StringTable.GetString14730() & IIf(IncludeFooterBox.Checked, 1, 0) & StringTable.GetString14731() & IIf(ChkSal1.Checked, 1, 0) & StringTable.GetString14732() & IIf(ChkSal2.Checked, 1, 0) & StringTable.GetString14733() & IIf(Option33.Checked, 1, 0) & StringTable.GetString14734() & IIf(Option26.Checked, 1, 0) & StringTable.GetString14735() & IIf(Option19.Checked, 1, 0) & StringTable.GetString14736() & IIf(Option12.Checked, 1, 0) & StringTable.GetString14737() & IIf(Option05.Checked, 1, 0) & StringTable.GetString14738() & IIf(IncludeSortBox.Checked, 1, 0) & StringTable.GetString14739() & IIf(IncludeAttachmentBox.Checked, 1, 0) & StringTable.GetString14740() & IIf(IncludeChartBox.Checked, 1, 0) & StringTable.GetString14741() & IIf(IncludeSignatureBox.Checked, 1, 0) & StringTable.GetString14742() & IIf(IncludeHeaderBox.Checked, 1, 0), True, True, StringTable.GetSourceName())
        ' ChkOpBal and ChkLedgerAcMaster are each saved by their own command. They pass False as
        ' the third argument, where the main update passes True.
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14743() & IIf(ChkOpBal.Checked, 1, 0), False, True, StringTable.GetSourceName())
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14744() & IIf(ChkLedgerAcMaster.Checked, 1, 0), False, True, StringTable.GetSourceName())

        ' Runs only after all four commands have been sent.
        CloseAndRestore(sender, e)
    End Sub

    ''' <summary>
    ''' Shared by the save path and the Escape key. It closes the form, refreshes the cached
    ''' database values so the saved options take effect, and shows the main panel again.
    ''' </summary>
    Private Sub CloseAndRestore(sender As Object, e As EventArgs)
        Me.Close()
        DataHelpers.LoadDatabaseValues()
        MainForm.Instance.MainPanel.Visible = True
        ' Unless the menu is suppressed, the reports menu drop-down is reopened and the menu bar
        ' gets focus, so keyboard navigation continues from the menu.
        If Not DataHelpers.IsMenuSuppressed Then
            MainForm.Instance.ReportsMenu.ShowDropDown()
            MainForm.Instance.MenuBar.Select()
        End If
    End Sub

    ''' <summary>
    ''' Escape cancels without saving. F10 either confirms the password or saves, depending on which
    ''' panel is showing, so one key moves through both steps.
    ''' </summary>
    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Marks the key as handled before the form closes. Only the Escape branch does this.
            e.Handled = True
            CloseAndRestore(sender, CType(e, EventArgs))
        ElseIf e.KeyCode = Keys.F10 Then
            ' While the password panel is visible, F10 goes to the confirm handler instead of
            ' saving. This keeps the options from being saved before the password step is passed.
            If PnlPswd.Visible Then
                ConfirmButton_Click(sender, CType(e, EventArgs))
            Else
                SaveSettings(sender, CType(e, EventArgs))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets up the dialog and chooses whether it opens on the options or on the password entry.
    ''' </summary>
    Private Sub LoadDialog(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is arranged, captioned and filled, and is shown only
            ' once its controls hold their loaded states.
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            ' The main window's caption is copied from Label4 on this form.
            MainForm.Instance.CaptionLabel.Text = Label4.Text
            LoadCellStates()
            Me.Show()
            ' A scalar query on the session connection decides the starting panel. A positive
            ' result shows the options and hides the password panel. Zero or less hides the
            ' options and puts the focus on the password box.
            If DataHelpers.ExecuteScalar(DataHelpers.DbSession.connectionString, StringTable.GetString14745(), True) > 0 Then
                ContentPanel.Visible = True
                PnlPswd.Visible = False
                Option32.Focus()
            Else
                ContentPanel.Visible = False
                TxtPass.Focus()
            End If
        Catch ex As Exception
            ' Any failure during loading is shown in a message box using the Err description and
            ' source, and the form stays as far as it had been set up.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

End Class
End Namespace
