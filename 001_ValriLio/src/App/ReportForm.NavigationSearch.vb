' Handles the report form's navigation buttons, its results grid and its file import panel. The
' category buttons and the Back button switch views or close the form. The grid handlers track the
' selected cell, forward search keystrokes and write the visible grid to a delimited file. The
' import flow starts in OnNewRecordClick, which opens the panel and sets IsExporting False.
' OnBrowseFileClick then picks a file and can split a workbook into per-sheet CSV files matched to
' three text boxes, and OnSaveClick imports them. IsExporting decides whether OnSaveClick imports
' one file or up to three matched sheet files.
Imports System.Data.OleDb
Imports myGTOOL
Imports mySWTOOL
Imports myGTOOL.Tools
Imports System.IO
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm
    Inherits Form

#Region "Navigation Tab"
    ''' <summary>
    ''' Each of the eight category handlers works the same way: it highlights its own button, then
    ''' refills the grid with a category key from StringTable and the same second argument that all
    ''' eight share.
    ''' </summary>
    Private Sub OnTitleButtonClick(ByVal sk As Object, ByVal ew As EventArgs)
        Call HighlightSelectedButton(TitleButton)
        Call FillReportGrid(StringTable.GetString4714(), StringTable.GetText3667())
    End Sub
    Private Sub OnAuthorButtonClick(ByVal sk As Object, ByVal ew As EventArgs)
        Call HighlightSelectedButton(AuthorButton)
        Call FillReportGrid(StringTable.GetString4702(), StringTable.GetText3667())
    End Sub
    Private Sub OnSubjectButtonClick(ByVal sk As Object, ByVal ew As EventArgs)
        Call HighlightSelectedButton(SubjectButton)
        Call FillReportGrid(StringTable.GetString4667(), StringTable.GetText3667())
    End Sub
    Private Sub OnKeywordButtonClick(ByVal sk As Object, ByVal ew As EventArgs)
        Call HighlightSelectedButton(KeywordButton)
        Call FillReportGrid(StringTable.GetString4669(), StringTable.GetText3667())
    End Sub
    Private Sub OnDateButtonClick(ByVal sk As Object, ByVal ew As EventArgs)
        Call HighlightSelectedButton(DateButton)
        Call FillReportGrid(StringTable.GetString4668(), StringTable.GetText3667())
    End Sub
    Private Sub OnNoteButtonClick(ByVal sk As Object, ByVal ew As EventArgs)
        Call HighlightSelectedButton(NoteButton)
        Call FillReportGrid(StringTable.GetString4670(), StringTable.GetText3667())
    End Sub
    Private Sub OnSourceButtonClick(ByVal sk As Object, ByVal ew As EventArgs)
        Call HighlightSelectedButton(SourceButton)
        Call FillReportGrid(StringTable.GetString4715(), StringTable.GetText3667())
    End Sub
    Private Sub OnLinkButtonClick(ByVal sk As Object, ByVal ew As EventArgs)
        Call HighlightSelectedButton(LinkButton)
        Call FillReportGrid(StringTable.GetString4703(), StringTable.GetText3667())
    End Sub
    ''' <summary>
    ''' Panels are checked in a fixed order (filter, GetPanel01, GetPanel02, import), and only the
    ''' first visible one is closed. The form closes only when none of the four is visible.
    ''' </summary>
    Private Sub OnBackClick(ByVal sk As Object, ByVal ew As EventArgs)
        If FilterPanel.Visible Then
            HideResultPanel(sk, ew)
        ElseIf GetPanel01.Visible Then
            ResetAfterChoice(sk, ew)
        ElseIf GetPanel02.Visible Then
            ResetAfterExport(sk, ew)
        ElseIf ImportPanel.Visible Then
            OnCancelEditClick(sk, ew)
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' ExportRecord gets fixed arguments. Afterwards the lookup combos are refilled from the second
    ''' connection and their selections are reset before the grid refresh.
    ''' </summary>
    Private Sub OnRunImportClick(ByVal sk As Object, ByVal ew As EventArgs)
        ReportExporter.ExportRecord(StringTable.GetString4716(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), True, Nothing,
                 1000, StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(),
                 StringTable.GetDefaultText(), StringTable.GetDefaultText(), StringTable.GetFlagText(), StringTable.GetDefaultText(), StringTable.GetDefaultText(), False)
        MsgBox(StringTable.GetString4717(), MsgBoxStyle.Information)
        ' Zoom is set to index 2 here and reset to 0 by the inner Try below. If the fill fails
        ' before that point, it stays at 2.
        CmbZoom.SelectedIndex = 2
        ' IsCancelled stays False while the combos are filled and reset. It is set True afterward
        ' even if any step fails.
        IsCancelled = False
        Try
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4614(), CmbL3, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4614(), CmbL2, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4615(), CmbL1, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4616(), GetComboBox01, False)
            ' The first-item entry is inserted at index 0 after each fill, so setting index 0
            ' selects that entry rather than a data row.
            GetComboBox01.Items.Insert(0, StringTable.GetFirstItemText())
            GetComboBox01.SelectedIndex = 0
            CmbL3.Items.Insert(0, StringTable.GetFirstItemText())
            CmbL2.Items.Insert(0, StringTable.GetFirstItemText())
            CmbL1.Items.Insert(0, StringTable.GetFirstItemText())
            ' Failures while setting indexes are swallowed here. An empty combo throws on index 0,
            ' which skips the assignments after it but lets the rest of the method continue.
            Try
                CmbZoom.SelectedIndex = 0
                CmbL3.SelectedIndex = 0
                CmbL2.SelectedIndex = 0
                CmbL1.SelectedIndex = 0
                CmbL1_2.SelectedIndex = 0
                CmbL1_1.SelectedIndex = 0
                CmbL2_2.SelectedIndex = 0
                CmbL2.SelectedIndex = 0
            Catch
            End Try
            ' CmbL4 needs at least two items. If it has fewer, the outer catch shows the error and
            ' exits, so the refresh below never runs.
            CmbL4.SelectedIndex = 1
        Catch ex As Exception
            IsCancelled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' The refresh and summary update run only when every fill succeeded.
        IsCancelled = True
        Call OnRefreshClick(sk, ew)
        Call UpdateSummaryLabels()
    End Sub
#End Region
#Region "Main Grid"
    ''' <summary>
    ''' When there is no current row, both the row and the column trackers are set to -1. TotalCount
    ''' receives the current column index, not a count.
    ''' </summary>
    Private Sub OnGridCellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        If Not IsNothing(ResultsGrid.CurrentRow) Then
            _currentRowIndex = ResultsGrid.CurrentRow.Index
            TotalCount = ResultsGrid.CurrentCell.ColumnIndex
        Else
            _currentRowIndex = -1
            TotalCount = -1
        End If
        DataHelpers.SetNamedProperties(e, txtSea, Nothing)
    End Sub
    Private Sub OnSearchKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Every keypress is forwarded, together with the search box, to GridTool.DGrdForSearch.
        GridTool.DGrdForSearch(e.KeyChar, txtSea)
    End Sub
    Private Sub OnGridKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' The arrow and paging keys move focus to the grid, so those keys act on the grid rows.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            ResultsGrid.Focus()
        End If
    End Sub
    Private Sub OnSearchNextClick(ByVal sender As Object, ByVal e As EventArgs)
        ' With no rows, CurrentCell would be Nothing and reading ColumnIndex would throw. The
        ' search runs in the current column.
        If ResultsGrid.Rows.Count < 1 Then Exit Sub
        ToolModule.check4Search(ResultsGrid, ResultsGrid.CurrentCell.ColumnIndex, txtSea, False, False)
    End Sub
    ''' <summary>
    ''' Writes a title line, then a header line, then one line per row, using visible columns only.
    ''' Every field is followed by the delimiter. Any existing file is deleted first because every
    ''' write appends. For example, three columns with the middle one hidden and two rows give four
    ''' lines of two fields each.
    ''' </summary>
    Private Sub WriteGridToCsv(ByVal path As String, ByVal dg As DataGridView, ByVal tit As String)
        Try
            Dim ts1 As String = StringTable.GetDefaultText()
            If Forms2.FileHelper.FileSystem.FileExists(path) Then Forms2.FileHelper.FileSystem.DeleteFile(path)
            Forms2.FileHelper.FileSystem.WriteAllText(path, tit & StringTable.GetCachedString2820(), True)
            For i As Integer = 0 To dg.ColumnCount - 1
                If dg.Columns(i).Visible = True Then ts1 = ts1 & dg.Columns(i).HeaderText & StringTable.GetString1076()
            Next
            ts1 = ts1 & StringTable.CachedText1528()
            Forms2.FileHelper.FileSystem.WriteAllText(path, ts1, True)
            Forms2.MainForm.ProgressDialog.SetStatus(StringTable.GetDefaultText())
            ' The bar's maximum equals the row count, and each written row advances it by one
            ' step.
            Forms2.MainForm.ProgressDialog.ProgressBar.Maximum = dg.RowCount
            For j As Integer = 0 To dg.RowCount - 1
                ts1 = StringTable.GetDefaultText()
                For i As Integer = 0 To dg.ColumnCount - 1
                    ' A delimiter inside a cell value is replaced with another string so that the
                    ' fields of a row stay in their columns.
                    If dg.Columns(i).Visible = True Then ts1 = ts1 & Replace(Convert.ToString(dg(i, j).Value), StringTable.GetString1076(), StringTable.GetString1155()) & StringTable.GetString1076()
                Next
                ts1 = ts1 & StringTable.CachedText1528()
                Forms2.FileHelper.FileSystem.WriteAllText(path, ts1, True)
                Forms2.MainForm.ProgressDialog.StepProgress()
            Next
            Forms2.MainForm.ProgressDialog.Close()
            ' Any failure ends without opening the file.
            DataHelpers.RunProgram(path)
        Catch ex As Exception
            ' The progress dialog is closed on failure as well as on success.
            Forms2.MainForm.ProgressDialog.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub OnExportGridClick(ByVal sk As Object, ByVal ew As EventArgs)
        ' The grid is written to a fixed path from StringTable, with Val29's text as the title
        ' line.
        WriteGridToCsv(StringTable.GetString4718(), ResultsGrid, Val29.Text)
    End Sub
#End Region
#Region "Searching"
    ''' <summary>
    ''' IsExporting False makes OnSaveClick take its three-file path. Btn00 stays disabled until
    ''' OnCancelEditClick re-enables it.
    ''' </summary>
    Private Sub OnNewRecordClick(ByVal sk As Object, ByVal ew As EventArgs)
        IsExporting = False
        ValSea.Text = StringTable.GetString4719()
        Btn00.Enabled = False
        ImportPanel.BringToFront()
        ImportPanel.Visible = True
        GetPanel03.Visible = True
        SourceTextBox.Focus()
    End Sub
    ''' <summary>
    ''' Opens the workbook in a new Excel instance and saves each worksheet as a CSV file beside it.
    ''' Each name is built from the workbook path, a separator, the sheet name read late-bound
    ''' through CallByName, and a suffix. OnSaveClick uses that suffix to recognise files that need
    ''' no splitting. Worksheets are 1-based, so gx(i) belongs to sheet i+1.
    ''' </summary>
    Private Function ListWorkbookSheetFiles(ByVal path As String) As ArrayList
        Dim gx As New ArrayList
        Dim excelobj As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            excelobj = New Microsoft.Office.Interop.Excel.Application
            excelobj.Workbooks.Open(path)
            With excelobj
                Dim Wbs As Microsoft.Office.Interop.Excel.Workbook = excelobj.Workbooks(1)
                For i As Integer = 0 To Wbs.Worksheets.Count - 1
                    Dim Ws As Microsoft.Office.Interop.Excel.Worksheet = Wbs.Worksheets(i + 1)
                    gx.Add(Wbs.Path & StringTable.GetString1043() & CallByName(Wbs.Worksheets(i + 1), StringTable.GetStringSlot2415(), CallType.Get) & StringTable.GetCachedString2867())
                    ' A file left from an earlier split is deleted before SaveAs writes the sheet
                    ' again.
                    If Forms2.FileHelper.FileSystem.FileExists(CStr(gx(i))) Then
                        Forms2.FileHelper.FileSystem.DeleteFile(CStr(gx(i)))
                    End If
                    Ws.SaveAs(CStr(gx(i)), Microsoft.Office.Interop.Excel.XlFileFormat.xlCSV)
                Next
                Wbs.Close(False)
                excelobj.Quit()
            End With
        Catch
            If excelobj IsNot Nothing Then
                excelobj.DisplayAlerts = False
                excelobj.Quit()
            End If
        End Try
        Return gx
    End Function
    ''' <summary>
    ''' Returns the first entry whose file name contains namePart, ignoring case. For example, an
    ''' entry named ab_XY.csv matches namePart "xy". If the file name can't be read, the whole entry
    ''' is tested. The default text is returned when nothing matches or the loop fails.
    ''' </summary>
    Public Function FindFileContaining(ByVal fs As ArrayList, ByVal namePart As String) As String
        Dim gx As String = StringTable.GetDefaultText()
        Dim fil As String = StringTable.GetDefaultText()
        Try
            For i As Integer = 0 To fs.Count - 1
                Try
                    fil = Forms2.FileHelper.FileSystem.GetFileInfo(CStr(fs(i))).Name
                Catch ex As Exception
                    fil = CStr(fs(i))
                End Try
                If fil.ToString.ToUpper.IndexOf(namePart.ToUpper) >= 0 Then
                    gx = CStr(fs(i))
                    Exit For
                End If
            Next
        Catch
        End Try
        Return gx
    End Function
    Private Sub OnSaveClick(ByVal sk As Object, ByVal ew As EventArgs)
        Try
            Dim Pat As String = FilePathTextBox.Text.Trim
            ' Bln_UD True means there is nothing to import: the path is empty and, in
            ' non-exporting mode, all three matched text boxes are empty as well.
            Dim Bln_UD As Boolean = IIf(Pat = StringTable.GetDefaultText(), True, False)
            If IsExporting = False Then
                If Bln_UD = True Then
                    If CType(GetMyTextbox02, TextBox).Text.Trim <> StringTable.GetDefaultText() Or CType(SearchTextBox, TextBox).Text.Trim <> StringTable.GetDefaultText() Or CType(GetMyTextbox01, TextBox).Text.Trim <> StringTable.GetDefaultText() Then
                        Bln_UD = False
                    End If
                End If
            End If
            If Bln_UD = True Then
                MsgBox(StringTable.GetString4720())
                SourceTextBox.Focus()
            ElseIf Forms2.FileHelper.FileSystem.FileExists(Pat) Or Pat.Trim = StringTable.GetDefaultText() Then
                If IsExporting = True Then
                    If Pat.ToLower.EndsWith(StringTable.GetCachedString2867()) Then
                        ImportFile(Pat)
                    Else
                        ' A workbook is split into sheet files, and only the first sheet is
                        ' imported. An empty list throws here and is reported by the outer catch.
                        Dim Arr As ArrayList = ListWorkbookSheetFiles(Pat)
                        ImportFile(CStr(Arr(0)))
                    End If
                Else
                    ' Each target is imported when PrimaryCheckBox or its own filter box is
                    ' checked. The import uses the category key and the matched sheet file, and
                    ' its result is shown in that target's label.
                    If (PrimaryCheckBox.Checked Or SecondFilterCheckBox.Checked) Then GetLabel13.Text = ImportFile(StringTable.GetString4714(), CType(GetMyTextbox02, TextBox).Text)
                    If (PrimaryCheckBox.Checked Or FirstFilterCheckBox.Checked) Then GetLabel12.Text = ImportFile(StringTable.GetString4721(), CType(GetMyTextbox01, TextBox).Text)
                    If (PrimaryCheckBox.Checked Or ThirdFilterCheckBox.Checked) Then TitleLabel.Text = ImportFile(StringTable.GetString4722(), CType(SearchTextBox, TextBox).Text)
                End If
                ' After importing, this runs the statement, updates the summaries, shows the title
                ' view and closes the panel. An exception anywhere before this point shows a
                ' message and leaves the panel open.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4723(), StringTable.GetDefaultText())
                Call UpdateSummaryLabels()
                Call OnTitleButtonClick(sk, ew)
                OnCancelEditClick(sk, ew)
            Else
                MsgBox(StringTable.GetString4724(), MsgBoxStyle.Information, Nothing)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Hides the import panel and re-enables Btn00, which OnNewRecordClick disabled.
    ''' </summary>
    Private Sub OnCancelEditClick(ByVal sk As Object, ByVal ew As EventArgs)
        ImportPanel.Visible = False
        Btn00.Enabled = True
        ResultsGrid.Focus()
    End Sub
    Private Sub OnBrowseFileClick(ByVal sk As Object, ByVal ew As EventArgs)
        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.Filter = StringTable.GetString4725()
        ' Canceling the dialog leaves the path box and matched boxes unchanged.
        If (openFileDialog1.ShowDialog() = DialogResult.Cancel) Then Exit Sub
        FilePathTextBox.Text = openFileDialog1.FileName
        FilePathTextBox.Focus()
        ' GetPanel03 is made visible by OnNewRecordClick. In that mode the workbook is split
        ' immediately, and each box receives the sheet file whose name contains its category key,
        ' or the default text when none does.
        If GetPanel03.Visible = True Then
            Dim asf As ArrayList = ListWorkbookSheetFiles(FilePathTextBox.Text)
            CType(GetMyTextbox02, TextBox).Text = FindFileContaining(asf, StringTable.GetString4714())
            CType(GetMyTextbox01, TextBox).Text = FindFileContaining(asf, StringTable.GetString4721())
            CType(SearchTextBox, TextBox).Text = FindFileContaining(asf, StringTable.GetString4722())
        End If
    End Sub
    ''' <summary>
    ''' Maps six of the category keys used by the navigation handlers to other StringTable strings.
    ''' The source and link keys, and any other value, return the default text.
    ''' </summary>
    Private Function MapFieldName(ByVal fil As String) As String
        Dim gx As String = StringTable.GetDefaultText()
        Try
            Select Case fil
                Case StringTable.GetString4714()
                    gx = StringTable.GetString4726()
                Case StringTable.GetString4667()
                    gx = StringTable.GetString4727()
                Case StringTable.GetString4668()
                    gx = StringTable.GetString4728()
                Case StringTable.GetString4702()
                    gx = StringTable.GetString4729()
                Case StringTable.GetString4669()
                    gx = StringTable.GetString4730()
                Case StringTable.GetString4670()
                    gx = StringTable.GetString4731()
            End Select
        Catch
        End Try
        Return gx
    End Function

#End Region
End Class
End Namespace
