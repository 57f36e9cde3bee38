' Shows a grid of option controls whose checked states come from the integer table
' App.Forms.DataHelpers.ScoreGrid, plus two extra flags, and gates that grid behind a password
' panel. LoadCellStates copies the stored state into the controls. ConfirmButton_Click sends the
' typed text to the database through ExecuteNonQuery and reveals ContentPanel only when the call
' reports a non-zero result. The other two handlers pass clicks and key presses on to shared
' helpers, so closing and keyboard behaviour live outside this form.
Namespace Reports
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps ScoreGrid rows 1 to 12 and columns 1 to 7 onto 84 controls, one row per block. A
    ''' control is checked only when its cell holds exactly 1; any other value, such as 0, 2 or -1,
    ''' unchecks it. Row 0 and column 0 of the grid are never read. For example, ScoreGrid(3, 1) = 1
    ''' checks Option39, while ScoreGrid(3, 1) = 2 leaves it unchecked.
    ''' </summary>
    Private Sub LoadCellStates()
        ' IIf returns Object, so each assignment relies on implicit conversion back to Boolean.
        ' Both branches are constants, so IIf evaluating both of them has no side effect here.
        Me.ChkBPay1.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(1, 1) = 1, True, False)
        Me.ChkBChq1.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(1, 2) = 1, True, False)
        Me.ChkCPay1.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(1, 3) = 1, True, False)
        Me.ChkCRec1.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(1, 4) = 1, True, False)
        Me.ChkJV1.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(1, 5) = 1, True, False)
        Me.ChkPurc1.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(1, 6) = 1, True, False)
        Me.ChkSal1.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(1, 7) = 1, True, False)

        ' Row 2 repeats the column order of row 1, so ChkBPay2 takes column 1 and ChkSal2 takes
        ' column 7.
        Me.ChkBPay2.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(2, 1) = 1, True, False)
        Me.ChkBChq2.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(2, 2) = 1, True, False)
        Me.ChkCPay2.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(2, 3) = 1, True, False)
        Me.ChkCRec2.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(2, 4) = 1, True, False)
        Me.ChkJV2.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(2, 5) = 1, True, False)
        Me.ChkPurc2.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(2, 6) = 1, True, False)
        Me.ChkSal2.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(2, 7) = 1, True, False)

        ' Rows 3 to 7 fill the Option controls in descending number order. Option39 takes cell (3,
        ' 1), and the number drops by one per cell, so Option33 ends row 3 and Option05 takes (7,
        ' 7). Reordering these lines would silently shift which cell drives which control.
        Me.Option39.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(3, 1) = 1, True, False)
        Me.Option38.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(3, 2) = 1, True, False)
        Me.Option37.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(3, 3) = 1, True, False)
        Me.Option36.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(3, 4) = 1, True, False)
        Me.Option35.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(3, 5) = 1, True, False)
        Me.Option34.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(3, 6) = 1, True, False)
        Me.Option33.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(3, 7) = 1, True, False)

        Me.Option32.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(4, 1) = 1, True, False)
        Me.Option31.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(4, 2) = 1, True, False)
        Me.Option30.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(4, 3) = 1, True, False)
        Me.Option29.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(4, 4) = 1, True, False)
        Me.Option28.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(4, 5) = 1, True, False)
        Me.Option27.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(4, 6) = 1, True, False)
        Me.Option26.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(4, 7) = 1, True, False)

        Me.Option25.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(5, 1) = 1, True, False)
        Me.Option24.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(5, 2) = 1, True, False)
        Me.Option23.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(5, 3) = 1, True, False)
        Me.Option22.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(5, 4) = 1, True, False)
        Me.Option21.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(5, 5) = 1, True, False)
        Me.Option20.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(5, 6) = 1, True, False)
        Me.Option19.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(5, 7) = 1, True, False)

        Me.Option18.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(6, 1) = 1, True, False)
        Me.Option17.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(6, 2) = 1, True, False)
        Me.Option16.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(6, 3) = 1, True, False)
        Me.Option15.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(6, 4) = 1, True, False)
        Me.Option14.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(6, 5) = 1, True, False)
        Me.Option13.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(6, 6) = 1, True, False)
        Me.Option12.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(6, 7) = 1, True, False)

        Me.Option11.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(7, 1) = 1, True, False)
        Me.Option10.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(7, 2) = 1, True, False)
        Me.Option09.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(7, 3) = 1, True, False)
        Me.Option08.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(7, 4) = 1, True, False)
        Me.Option07.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(7, 5) = 1, True, False)
        Me.Option06.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(7, 6) = 1, True, False)
        Me.Option05.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(7, 7) = 1, True, False)

        ' Row 8 finishes the descending Option run with Option04 to Option02 in columns 1 to 3,
        ' then switches to the Include boxes for columns 4 to 7.
        Me.Option04.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(8, 1) = 1, True, False)
        Me.Option03.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(8, 2) = 1, True, False)
        Me.Option02.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(8, 3) = 1, True, False)
        Me.IncludePrintBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(8, 4) = 1, True, False)
        Me.IncludeExportBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(8, 5) = 1, True, False)
        Me.IncludeGroupBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(8, 6) = 1, True, False)
        Me.IncludeSortBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(8, 7) = 1, True, False)

        ' From here through row 12, every cell drives an Include box, seven per row.
        Me.IncludeWatermarkBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(9, 1) = 1, True, False)
        Me.IncludeDraftBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(9, 2) = 1, True, False)
        Me.IncludeArchiveBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(9, 3) = 1, True, False)
        Me.IncludeHistoryBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(9, 4) = 1, True, False)
        Me.IncludeFiltersBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(9, 5) = 1, True, False)
        Me.IncludeLinksBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(9, 6) = 1, True, False)
        Me.IncludeAttachmentBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(9, 7) = 1, True, False)

        Me.IncludeCommentBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(10, 1) = 1, True, False)
        Me.IncludeReferenceBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(10, 2) = 1, True, False)
        Me.IncludeApprovalBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(10, 3) = 1, True, False)
        Me.IncludeVersionBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(10, 4) = 1, True, False)
        Me.IncludeAuthorBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(10, 5) = 1, True, False)
        Me.IncludeCoverBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(10, 6) = 1, True, False)
        Me.IncludeChartBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(10, 7) = 1, True, False)

        Me.IncludeIndexBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(11, 1) = 1, True, False)
        Me.IncludeAppendixBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(11, 2) = 1, True, False)
        Me.IncludeSummaryBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(11, 3) = 1, True, False)
        Me.IncludeGridBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(11, 4) = 1, True, False)
        Me.IncludeBorderBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(11, 5) = 1, True, False)
        Me.IncludeLogoBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(11, 6) = 1, True, False)
        Me.IncludeSignatureBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(11, 7) = 1, True, False)

        Me.IncludeNotesBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(12, 1) = 1, True, False)
        Me.IncludeTotalsBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(12, 2) = 1, True, False)
        Me.IncludePageNumberBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(12, 3) = 1, True, False)
        Me.IncludeTimeBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(12, 4) = 1, True, False)
        Me.IncludeDateBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(12, 5) = 1, True, False)
        Me.IncludeFooterBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(12, 6) = 1, True, False)
        Me.IncludeHeaderBox.Checked = IIf(App.Forms.DataHelpers.ScoreGrid(12, 7) = 1, True, False)

        ' These two flags are assigned directly rather than compared with 1, so they are not read
        ' from ScoreGrid. Their values come only from the two DataHelpers members named here.
        Me.ChkOpBal.Checked = App.Forms.DataHelpers.isReadOnly
        Me.ChkLedgerAcMaster.Checked = App.Forms.DataHelpers.SecondFlag
    End Sub
    ''' <summary>
    ''' Builds the command text from two localized string pieces with the contents of TxtPass
    ''' between them. Each single quote in the typed text is doubled so that it stays inside a
    ''' quoted literal. For example, O'Neil becomes O''Neil. The integer returned by ExecuteNonQuery
    ''' decides whether the content panel is unlocked.
    ''' </summary>
    Private Sub ConfirmButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim result As Integer = 0
        result = App.Forms.DataHelpers.ExecuteNonQuery(App.Forms.DataHelpers.DbSession.Connection, Localization.StringTable.GetString14746() + CType(Me.TxtPass, TextBox).Text.Replace("'", "''") + Localization.StringTable.GetString1059(), True)
        ' A result of 0 is the only failure case. The message is shown and focus returns to
        ' TxtPass so the user can retype, and both panels keep their current visibility. Any
        ' non-zero result, including a negative one, unlocks the content.
        If result = 0 Then
            MsgBox(Localization.StringTable.GetString14747(), MsgBoxStyle.Critical)
            CType(Me.TxtPass, Control).Focus()
        Else
            ' ContentPanel is shown before PnlPswd is hidden. Focus then moves to ChkBPay1, the
            ' control loaded from ScoreGrid(1, 1), so keyboard entry starts at the first grid
            ' cell.
            Me.ContentPanel.Visible = True
            Me.PnlPswd.Visible = False
            Me.ChkBPay1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Forwards the same sender and event arguments unchanged, so CloseAndRestore sees the click
    ''' exactly as this handler received it.
    ''' </summary>
    Private Sub HandleClick(ByVal sender As Object, ByVal e As EventArgs)
        CloseAndRestore(sender, e)
    End Sub
    ''' <summary>
    ''' Only KeyCode is passed on. Modifier keys and e.Handled are neither forwarded nor changed by
    ''' this handler, so any suppression of the key has to happen inside ProcessKeyDown or
    ''' elsewhere.
    ''' </summary>
    Private Sub HandleKeyDown2(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        App.Forms.DataHelpers.ProcessKeyDown(sender, e.KeyCode)
    End Sub
End Class
End Namespace
