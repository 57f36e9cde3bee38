' Sets up a report form and fills its result grid. On load the form stays hidden while it
' positions itself, styles its grid and fills its combo boxes from string-table entries and
' database queries, then shows itself and runs the first refresh. The IsCancelled flag is False
' while the combo boxes are filled and is set True just before that refresh; RefreshResults does
' nothing while it is False. A refresh writes a scalar query result to a label, loads records for
' the chosen view, and fills dgcResultSQL from a query built around one of three lock values.
' Closing the form shows the main form's left panel again, and Escape acts like the back button.
Imports App.Forms
Imports Localization
Imports myGTOOL.Tools

Namespace App
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every close, so the main form's left panel is visible again whichever way the form
    ''' is closed.
    ''' </summary>
    Private Sub OnFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Forms2.MainForm.Instance.ShowHide_PanelLeft.Visible = True
    End Sub
    ''' <summary>
    ''' Escape is marked handled so the key is not processed further, and then the back button's
    ''' handler runs with the same sender and key arguments.
    ''' </summary>
    Private Sub OnEscapeKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            OnBackClick(sender, e)
        End If
    End Sub
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form stays hidden until MyBase.Show near the end of this method, after all combo
        ' boxes are filled.
        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        ' Any failure while styling the grid is ignored so that loading continues.
        Try
            ResultsGrid.RowTemplate.Height = 24
            ResultsGrid.ColumnHeadersHeight = 40
            ResultsGrid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.DefaultFontName(), 11)
            ResultsGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.[Single]
            ResultsGrid.DefaultCellStyle.Font = New Font(StringTable.DefaultFontName(), 11)
            ResultsGrid.RowsDefaultCellStyle.Font = New Font(StringTable.DefaultFontName(), 11)
            ResultsGrid.AlternatingRowsDefaultCellStyle.Font = New Font(StringTable.DefaultFontName(), 11)
        Catch
        End Try
        ' While this is False, the refresh code does nothing.
        IsCancelled = False
        Try
            ' Each of the four groups adds one item when its PeriodHelpers value equals
            ' GetText3649, and three items otherwise. The list therefore holds 4 to 12 items; for
            ' example, if only InitialTitle matches, it holds 1 + 3 + 3 + 3 = 10.
            GetComboBox02.Items.Clear()
            If PeriodHelpers.InitialTitle = StringTable.GetText3649() Then
                GetComboBox02.Items.Add(StringTable.GetString883())
            Else
                GetComboBox02.Items.Add(StringTable.GetString871())
                GetComboBox02.Items.Add(StringTable.GetString872())
                GetComboBox02.Items.Add(StringTable.GetString873())
            End If
            If PeriodHelpers.EmptyText = StringTable.GetText3649() Then
                GetComboBox02.Items.Add(StringTable.GetString884())
            Else
                GetComboBox02.Items.Add(StringTable.GetString874())
                GetComboBox02.Items.Add(StringTable.GetString875())
                GetComboBox02.Items.Add(StringTable.GetString876())
            End If
            If PeriodHelpers.BlankValue = StringTable.GetText3649() Then
                GetComboBox02.Items.Add(StringTable.GetString885())
            Else
                GetComboBox02.Items.Add(StringTable.GetString877())
                GetComboBox02.Items.Add(StringTable.GetString878())
                GetComboBox02.Items.Add(StringTable.GetString879())
            End If
            If PeriodHelpers.SeparatorText = StringTable.GetText3649() Then
                GetComboBox02.Items.Add(StringTable.GetString886())
            Else
                GetComboBox02.Items.Add(StringTable.GetString880())
                GetComboBox02.Items.Add(StringTable.GetString881())
                GetComboBox02.Items.Add(StringTable.GetString882())
            End If

            ' cboTinh and cboSoQuyetDinh are filled from the same query text.
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4614(), cboTinh, False)

            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4614(), Me.cboSoQuyetDinh, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4615(), Me.cboLoaiQuyetDinh, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4616(), Me.GetComboBox01, False)
            ' The blank item goes in after the database fill, so SelectedIndex 0 picks the blank
            ' entry rather than the first database row.
            GetComboBox01.Items.Insert(0, StringTable.BlankItem())
            GetComboBox01.SelectedIndex = 0
            cboTinh.Items.Insert(0, StringTable.BlankItem())
            cboSoQuyetDinh.Items.Insert(0, StringTable.BlankItem())
            cboLoaiQuyetDinh.Items.Insert(0, StringTable.BlankItem())
            ' Index 0 of cboKieuXem makes RefreshResults load no records and query with
            ' ExportLock.
            cboKieuXem.SelectedIndex = 0
            cboTinh.SelectedIndex = 0
            cboSoQuyetDinh.SelectedIndex = 0
            cboLoaiQuyetDinh.SelectedIndex = 0
            OptionComboBox1.SelectedIndex = 0
            OptionComboBox2.SelectedIndex = 0
            OptionComboBox3.SelectedIndex = 0
            cboSoQuyetDinh.SelectedIndex = 0

            ' Index 1 requires at least two items. An exception anywhere in this block is
            ' reported and skips the remaining selections, but the form is still shown and
            ' refreshed.
            cboThongTinSoThuongXem3PhamVi.SelectedIndex = 1

        Catch
            ' The exception's description is shown, and the form is still shown and refreshed
            ' afterwards.
            MsgBox(Err.Description)
        End Try
        MyBase.Show()
        ' This is set only after the combo boxes are filled and the form is shown, so the refresh
        ' call that follows actually runs.
        IsCancelled = True
        OnRefreshClick(sender, e)
        UpdateSummaryLabels()
    End Sub

    ''' <summary>
    ''' Resets all nine toolbar buttons to white and colours the passed button light green, so
    ''' exactly one button looks selected. Only the button's BackColor is changed.
    ''' </summary>
    Private Sub HighlightSelectedButton(ByRef ctl As MyButton)
        btnConnectToDatabase.BackColor = Color.White
        btnResetSQL.BackColor = Color.White
        btnGetAvailableDatabase.BackColor = Color.White
        btnChonBang.BackColor = Color.White
        btnChonCot.BackColor = Color.White
        btnRunSQL.BackColor = Color.White
        btnSetupSQL.BackColor = Color.White
        btnGetSQLCommand.BackColor = Color.White
        btnSaveSQL.BackColor = Color.White
        ctl.BackColor = Color.LightGreen
    End Sub

    Private Sub RefreshResults()
        ' When IsCancelled is False, the whole refresh is skipped and the grid keeps its old
        ' content.
        If IsCancelled Then
            Try
                pnlTimKiemSQL.Visible = False
                HighlightSelectedButton(btnConnectToDatabase)
                ' Removing the old columns has its own Try, so a failure here does not stop the
                ' refresh; GrdColAdd below adds them again.
                Try
                    dgcResultSQL.Columns.Clear()
                Catch
                End Try
                ' This query always uses ExportLock, whatever view is selected.
                GetLabel05.Text = CStr(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4617() & ExportLock & StringTable.GetString1059(), True))
                ' Index 1 loads records for ImportLock and index 2 for ProgressLock; any other
                ' index loads nothing.
                Select Case cboKieuXem.SelectedIndex
                    Case 1
                        LoadRecords(CStr(ImportLock))
                    Case 2
                        LoadRecords(CStr(ProgressLock))
                End Select
                ' The nested IIf uses the same mapping: index 1 gives ImportLock, 2 gives
                ' ProgressLock, and anything else, such as 0, gives ExportLock.
                DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4618() & IIf(cboKieuXem.SelectedIndex = 1, ImportLock, IIf(cboKieuXem.SelectedIndex = 2, ProgressLock, ExportLock)) & StringTable.GetString4619(), dgcResultSQL)
                ' The nine column definitions (indexes 0 to 8) are applied only when the fill
                ' returned more than five columns. With five or fewer, the grid keeps the columns
                ' it was filled with.
                Select Case dgcResultSQL.ColumnCount
                    Case Is > 5
                        myGTOOL.GridTool.GrdColAdd(dgcResultSQL, StringTable.GetString4620(), StringTable.GetString4621(), 300, True, True, False, True, True, False, 0, False)
                        myGTOOL.GridTool.GrdColAdd(dgcResultSQL, StringTable.GetString4622(), StringTable.ColumnHeader1(), 100, False, True, False, True, True, False, 1, False)
                        myGTOOL.GridTool.GrdColAdd(dgcResultSQL, StringTable.GetString4623(), StringTable.GetString4624(), 100, False, True, False, True, True, False, 2, False)
                        myGTOOL.GridTool.GrdColAdd(dgcResultSQL, StringTable.GetString4625(), StringTable.GetString4626(), 100, False, True, False, True, True, False, 3, False)
                        myGTOOL.GridTool.GrdColAdd(dgcResultSQL, StringTable.GetString4627(), StringTable.DecodedText3058(), 100, False, True, False, True, True, False, 4, False)
                        myGTOOL.GridTool.GrdColAdd(dgcResultSQL, StringTable.GetString4628(), StringTable.ColumnHeader5(), 100, False, True, False, True, True, False, 5, False)
                        myGTOOL.GridTool.GrdColAdd(dgcResultSQL, StringTable.GetString3917(), StringTable.GetString4629(), 70, True, True, False, True, True, False, 6, False)
                        myGTOOL.GridTool.GrdColAdd(dgcResultSQL, StringTable.GetString4630(), StringTable.GetString4631(), 110, True, True, False, True, True, False, 7, False)
                        myGTOOL.GridTool.GrdColAdd(dgcResultSQL, StringTable.GetText3667(), StringTable.GetString3946(), 100, False, False, False, True, True, False, 8, False)
                End Select
                ' As on load, styling errors are ignored so the grid still gets focus.
                Try
                    dgcResultSQL.RowTemplate.Height = 28
                    dgcResultSQL.ColumnHeadersHeight = 60
                    dgcResultSQL.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.DefaultFontName(), 11)
                    dgcResultSQL.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.[Single]
                    dgcResultSQL.DefaultCellStyle.Font = New Font(StringTable.DefaultFontName(), 11)
                    dgcResultSQL.RowsDefaultCellStyle.Font = New Font(StringTable.DefaultFontName(), 11)
                    dgcResultSQL.AlternatingRowsDefaultCellStyle.Font = New Font(StringTable.DefaultFontName(), 11)
                Catch
                End Try
                dgcResultSQL.Focus()
            Catch

                ' Any error in the refresh is shown in a message box, and the remaining steps are
                ' skipped.
                MsgBox(Err.Description)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Also called directly from OnFormLoad with the load event's arguments.
    ''' </summary>
    Private Sub OnRefreshClick(sender As Object, e As EventArgs)
        RefreshResults()
    End Sub
End Class
End Namespace
