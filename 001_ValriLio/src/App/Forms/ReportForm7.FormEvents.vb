' Handles this report form's lifecycle and keys. On load it positions itself, copies its title to
' the main form and sets the date, and it may open a previous-run file through Archiver and add
' two extra grid columns. IsOutLookOpen records whether that open happened, so closing only
' releases Archiver when it did. Closing then restores the main menu strip. Escape steps back from
' the grid panel before it closes the form.
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm7
    Inherits Form

    Friend WithEvents RdAccForm As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RdUptoDt As System.Windows.Forms.RadioButton
    Friend WithEvents RdWholeAcc As System.Windows.Forms.RadioButton
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents PnlGrid As System.Windows.Forms.Panel
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents Dg As System.Windows.Forms.DataGridView
    Friend WithEvents btnExcel As Button
    Friend WithEvents LblTitle As Label
    Friend WithEvents DgDebDes As DataGridViewTextBoxColumn
    Friend WithEvents DgDebAmt As DataGridViewTextBoxColumn
    Friend WithEvents DgCredDes As DataGridViewTextBoxColumn
    Friend WithEvents DgCredAmt As DataGridViewTextBoxColumn
    Friend WithEvents DgDebSrno As DataGridViewTextBoxColumn
    Friend WithEvents DgCredSrno As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Set true only after Archiver.Open succeeds during load, and read when the form closes.
    ''' </summary>
    Private IsOutLookOpen As Boolean

    Private Sub HandleFormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Any error from Archiver.Close is swallowed, so the menu restoration below still runs.
        Try
            If IsOutLookOpen Then
                DataHelpers.Archiver.Close(DataHelpers.Archiver)
            End If
        Catch ex As Exception

        End Try

        My.Forms.MainForm.MenuStripMain.Visible = True
        ' Unless iwsPassed is set, the reports menu is reopened with its item selected, which
        ' returns the user to the menu.
        If DataHelpers.iwsPassed = False Then
            Call My.Forms.MainForm.ReportsMenu.ShowDropDown()
            Call My.Forms.MainForm.ReportsMenuItem.Select()
        End If

    End Sub

    Private Sub HandleKeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If eventArgs.KeyCode = Keys.F10 Then
            Call SwapPanels(eventSender, eventArgs)

        ElseIf eventArgs.KeyCode = Keys.F8 Then
            ' Handled is set before the action runs, so the key is not processed further.
            eventArgs.Handled = True
            Call RunSelectedAction(eventSender, eventArgs)

        ElseIf (eventArgs.KeyCode = Keys.Escape) Or (eventArgs.Alt And (eventArgs.KeyCode = Keys.F4)) Then
            eventArgs.Handled = True

            ' Escape and Alt+F4 share one path: the first press leaves the grid and only a later
            ' press closes the form.
            Call ToggleGridView(eventSender, eventArgs)
        End If

    End Sub

    Private Sub ShowReport(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try
            ' The form is hidden while it is arranged and scaled, then shown again once layout is
            ' done.
            Me.Hide()
            Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            My.Forms.MainForm.LblFormTitle.Text = Me.LblTitle.Text

            Me.DtTo.SetDateInShowFormat(DataHelpers.paryr, False)
            Call ScreenScaler.ScaleGridColumns(Me.Dg, -1)
            Me.Show()

            ' The flag is reset before the open attempt, so a failed or skipped open leaves it
            ' false.
            IsOutLookOpen = False

            If DataHelpers.IsEXISTsCrALCCodesrno = True Then
                ' The file name uses the previous run's counter: with RunCounter 5, the text "4"
                ' goes into the name.
                Dim scrfnm As String = DataHelpers.PreviousBasePath & StringTable.GetString1043() & CStr(DataHelpers.RunCounter - 1) & StringTable.GetCachedText12601()
                If My.Computer.FileSystem.FileExists(scrfnm) Then
                    DataHelpers.Archiver.Open(StringTable.LazyString1955() & scrfnm & StringTable.Text30659() & StatusFiles.TitleText)
                    IsOutLookOpen = True
                    ' The widths come from DgDebAmt and DgCredAmt, so the added columns match the
                    ' existing amount columns.
                    Call DataHelpers.AddColumn(Me.Dg, StringTable.StringAt32825(), StringTable.StringAt32826(), Me.DgDebAmt.Width, False, True, False, False, True, False, -1, True)
                    Call DataHelpers.AddColumn(Me.Dg, StringTable.StringAt32827(), StringTable.StringAt32828(), Me.DgCredAmt.Width, False, True, False, False, True, False, -1, True)
                    ' Each added column is shown directly after an existing column, whatever its
                    ' position in the Columns collection.
                    Me.Dg.Columns(StringTable.StringAt32825()).DisplayIndex = Me.Dg.Columns(StringTable.StringAt32818()).DisplayIndex + 1
                    Me.Dg.Columns(StringTable.StringAt32827()).DisplayIndex = Me.Dg.Columns(StringTable.StringAt32820()).DisplayIndex + 1

                End If
            End If

            Call Me.GetTotallingRadio.Focus()
            Call ToggleDependentControl(eventSender, eventArgs)

        Catch ex As Exception
            ' Any failure during load is only reported in a message box, and the form stays open.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub ToggleGridView(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)

        ' When the grid is visible it is hidden and the ledger list is shown again; otherwise the
        ' form closes.
        If Me.PnlGrid.Visible = True Then
            Me.PnlGrid.Visible = False
            CType(Me.GetLedgerAccountList, Control).Visible = True
        Else
            Call Me.Close()
        End If

    End Sub


End Class
End Namespace
