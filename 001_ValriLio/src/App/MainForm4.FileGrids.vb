' Drives a per-year file-status screen on the main form. OnStartClick takes the year from the
' combo box, locks that choice, builds OutputFolder and opens either the status panel or the
' record panel. RefreshFileStatus then reads a status file from that folder and shows a button and
' an info line for each AppLifecycle entry slot that has a file. Slot 5 opens through
' LoadDelimitedGrid (a header line, then data lines) and slot 6 through LoadBlockGrid
' (separator-delimited records), both into ResultGrid. Nearly every step swallows exceptions, so a
' bad file leaves a partly filled grid instead of an error.
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel
Imports Reports

Namespace App
Partial Public Class MainForm4
    Inherits Form

    ''' <summary>
    ''' Rebuilds the status panel for the selected year and Capacity. Nothing is shown unless the
    ''' status file exists. Each slot is read from the parallel arrays EntryFiles, EntryTitles and
    ''' EntryDates at the same index.
    ''' </summary>
    Public Sub RefreshFileStatus()
        Dim note As String = StringTable.DefaultText

        Dim rowIndex As Integer = 0
        Dim colIndex As Integer = 0
        Dim statusFile As String = StringTable.DefaultText
        Dim detailText As String = StringTable.DefaultText

        ' Every slot's controls start hidden, so a slot whose file is gone after a year change
        ' does not stay visible.
        Me.SummaryButton.Visible = False
        Me.DetailsButton.Visible = False
        Me.DetailsViewButton.Visible = False
        DetailsCaption.Visible = False
        GetButtonField32.Visible = False
        GetButtonField29.Visible = False
        GetButtonField28.Visible = False
        GetButtonField42.Visible = False
        GetButtonField48.Visible = False
        GetButtonField43.Visible = False
        GetButtonField37.Visible = False
        GetLabelField30.Visible = False
        DetailsInfoLabel.Visible = False
        GetLabelField31.Visible = False
        EntryInfoLabel1.Visible = False
        Me.EntryInfoLabel0.Visible = False
        GetLabelField41.Visible = False
        GetLabelField44.Visible = False
        GetLabelField46.Visible = False
        GetLabelField39.Visible = False
        ' The path combines OutputFolder, SelectedYear and Capacity, all of which OnStartClick
        ' sets, so calling this before a year is started reads from an unset folder.
        statusFile = Me.OutputFolder & StringTable.GetString13432 & DataHelpers.SelectedYear & StringTable.CachedText1435 & Me.Capacity & StringTable.GetCachedString2867

        If statusFile <> StringTable.DefaultText Then

            If Forms2.FileHelper.FileSystem.FileExists(statusFile) Then
                ' Failing to read the file's timestamp only skips these two labels; the status
                ' file is still loaded below.
                Try
                    GetLabelField36.Text = StringTable.GetString13433 & DateHelper.FormatDate(Forms2.FileHelper.FileSystem.GetFileInfo(statusFile).LastWriteTime, True)
                    GetLabelField36.Visible = True
                    GetLabelField35.Text = StringTable.GetString13434 & Me.OutputFolder

                    GetLabelField35.Visible = True
                Catch ex As Exception

                End Try
                ' The slot arrays are read only after this call with the status path.
                Dialogs.LoadStatusFile(statusFile)

                ' Each slot follows the same pattern: a non-empty file entry shows its button plus
                ' a label of the form title, separator, date.
                If AppLifecycle.EntryFiles(5) <> StringTable.DefaultText Then
                    Me.SummaryButton.Visible = True
                    GetLabelField30.Text = AppLifecycle.EntryTitles(5) & StringTable.CachedText1528 & AppLifecycle.EntryDates(5)
                    GetLabelField30.Visible = True
                End If

                If AppLifecycle.EntryFiles(7) <> StringTable.DefaultText Then
                    GetButtonField32.Visible = True
                    GetLabelField31.Text = AppLifecycle.EntryTitles(7) & StringTable.CachedText1528 & AppLifecycle.EntryDates(7)
                    GetLabelField31.Visible = True
                End If

                If AppLifecycle.EntryFiles(6) <> StringTable.DefaultText Then
                    Me.DetailsButton.Visible = True
                    DetailsCaption.Visible = True
                    Me.DetailsViewButton.Visible = True
                    DetailsInfoLabel.Text = AppLifecycle.EntryTitles(6) & StringTable.CachedText1528 & AppLifecycle.EntryDates(6)
                    DetailsInfoLabel.Visible = True
                End If


                If AppLifecycle.EntryFiles(1) <> StringTable.DefaultText Then

                    GetButtonField29.Visible = True
                    EntryInfoLabel1.Text = AppLifecycle.EntryTitles(1) & StringTable.CachedText1528 & AppLifecycle.EntryDates(1)
                    EntryInfoLabel1.Visible = True
                End If


                If AppLifecycle.EntryFiles(0) <> StringTable.DefaultText Then

                    GetButtonField28.Visible = True
                    Me.EntryInfoLabel0.Text = AppLifecycle.EntryTitles(0) & StringTable.CachedText1528 & AppLifecycle.EntryDates(0)
                    Me.EntryInfoLabel0.Visible = True
                End If


                If AppLifecycle.EntryFiles(4) <> StringTable.DefaultText Then
                    GetButtonField42.Visible = True
                    GetLabelField41.Text = AppLifecycle.EntryTitles(4) & StringTable.CachedText1528 & AppLifecycle.EntryDates(4)
                    GetLabelField41.Visible = True
                End If

                ' The slot 10 button is shown either way and only its caption changes with whether
                ' the file exists, so the user can always act on it; slot 12 below works the same
                ' way.
                If AppLifecycle.EntryFiles(10) <> StringTable.DefaultText Then

                    GetButtonField48.Visible = True
                    GetButtonField48.Text = StringTable.GetString13215
                    GetLabelField44.Text = AppLifecycle.EntryTitles(10) & StringTable.CachedText1528 & AppLifecycle.EntryDates(10)
                    GetLabelField44.Visible = True
                Else
                    GetButtonField48.Visible = True
                    GetButtonField48.Text = StringTable.GetString13435
                End If

                If AppLifecycle.EntryFiles(12) <> StringTable.DefaultText Then
                    GetButtonField43.Visible = True
                    GetButtonField43.Text = StringTable.GetString13215
                    GetLabelField46.Text = AppLifecycle.EntryTitles(12) & StringTable.CachedText1528 & AppLifecycle.EntryDates(12)
                    GetLabelField46.Visible = True
                Else
                    GetButtonField43.Visible = True
                    GetButtonField43.Text = StringTable.GetString13435
                End If


                ' Unlike slots 10 and 12, the slot 13 button appears only when its file exists.
                If AppLifecycle.EntryFiles(13) <> StringTable.DefaultText Then
                    GetButtonField37.Visible = True
                    GetButtonField37.Text = StringTable.GetString13215
                    GetLabelField39.Text = AppLifecycle.EntryTitles(13) & StringTable.CachedText1528 & AppLifecycle.EntryDates(13)
                    GetLabelField39.Visible = True
                Else

                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Index 0 of the year combo counts as "no year chosen" and only shows a message; any later
    ''' index starts the year.
    ''' </summary>
    Private Sub OnStartClick(sender As Object, e As EventArgs)
        If GetComboBoxField53.SelectedIndex > 0 Then
            ' The first four characters of the combo text become the year; for example "2023 -
            ' closing" gives "2023".
            DataHelpers.SelectedYear = Mid(GetComboBoxField53.Text, 1, 4)
            ' Locking the combo and its button keeps SelectedYear and OutputFolder fixed for the
            ' rest of the session on this form.
            GetComboBoxField53.Enabled = False
            GetButtonField52.Enabled = False
            Try
                Try
                    ' The text box gets ErrorText in lower case followed by GroupCode with three
                    ' substrings removed; any failure leaves the text box unchanged.
                    Dim cleanCode As String = ReportExporter.GroupCode.Replace(StringTable.GetString1125, StringTable.DefaultText).Replace(StringTable.CachedText1480, StringTable.DefaultText).Replace(StringTable.CachedText1457, StringTable.DefaultText)
                    GetTextBoxField57.Text = ReportExporter.ErrorText.ToLower & cleanCode
                Catch

                End Try
            Catch
            End Try
            ' OutputFolder must be set before RefreshFileStatus runs in case 1, because the
            ' status-file path is built from it.
            Me.OutputFolder = DataHelpers.DataRootPath & StringTable.GetString13152 & Me.Capacity & StringTable.GetString1043 & DataHelpers.SelectedYear
            Try
                ' A failed create is ignored; the later FileExists check then simply finds
                ' nothing.
                If Not Forms2.FileHelper.FileSystem.DirectoryExists(Me.OutputFolder) Then Forms2.FileHelper.FileSystem.CreateDirectory(Me.OutputFolder)
            Catch
            End Try
            ' A ViewMode other than 1 or 2 locks the year but opens no panel.
            Select Case Me.ViewMode
                Case 1
                    Me.HeaderLabel.Text = StringTable.GetString13436
                    Me.StatusPanel.Visible = True
                    RefreshFileStatus()
                    Me.StatusPanel.BringToFront()
                    Me.StatusFocusButton.Focus()

                Case 2
                    Me.HeaderLabel.Text = StringTable.GetString13437
                    RecordPanel.Visible = True
                    LoadRecord()
                    RecordPanel.BringToFront()
                    Me.RecordInputBox.Focus()
            End Select
        Else
            MsgBox(StringTable.GetString13162, MsgBoxStyle.Information, StringTable.GetString13163)
            GetComboBoxField53.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Shows slot 5 as a table. Any failure, including a missing entry, leaves the panel open with
    ''' whatever loaded.
    ''' </summary>
    Private Sub OnSummaryClick(sender As Object, e As EventArgs)
        Try
            Me.GridPanel.BringToFront()
            Me.GridPanel.Visible = True
            LoadDelimitedGrid(AppLifecycle.EntryFiles(5), Me.ResultGrid)

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Fills the grid from a text file whose first line holds column headers. It also picks one
    ''' "best" row among the rows for SelectedYear and mirrors that row in the record labels,
    ''' colouring it blue.
    ''' </summary>
    Public Sub LoadDelimitedGrid(filePath As String, ByRef grid As DataGridView)
        Try
            Dim fileText As String = Forms2.FileHelper.FileSystem.ReadAllText(filePath)
            Dim line As String = StringTable.DefaultText
            Dim fields() As String
            ' Slots map roles to column positions: 0 year, 1 title, 2 value, 3 date, 4 status, 5
            ' and 6 note. An unmatched header leaves its slot at the Integer default 0, so that
            ' role reads column 0.
            Dim colIndex(6) As Integer
            Dim bestRow As Integer = -1
            Dim shownRow As Integer = -1
            ' Lines are split on carriage return only. With CRLF files, each later line starts
            ' with a line feed, which the Trim calls remove from cell values.
            Dim lines() As String = fileText.Split(vbCr)
            grid.AllowUserToAddRows = False
            grid.Rows.Clear()
            grid.Columns.Clear()
            Dim bestValue As String = StringTable.DefaultText
            Dim bestDate As String = StringTable.DefaultText
            For lineIdx As Integer = 0 To lines.Length - 1
                Try
                    fields = Split(lines(lineIdx), StringTable.GetString1076)
                    If lineIdx = 0 Then
                        For colIdx As Integer = 0 To fields.Length - 1
                            ' Columns are named by a prefix plus the 1-based field index; data
                            ' cells are later written through the same names, so a data field
                            ' beyond the header count throws and that line is dropped.
                            grid.Columns.Add(StringTable.GetString13438 & colIdx + 1, fields(colIdx))
                            Select Case fields(colIdx).Trim
                                Case StringTable.GetString13439, StringTable.GetString13440
                                    colIndex(0) = colIdx
                                Case StringTable.GetString13441, StringTable.GetString13442
                                    colIndex(1) = colIdx
                                Case StringTable.GetCachedString2751, StringTable.GetStringSlot2653

                                    colIndex(2) = colIdx
                                Case StringTable.GetString13443, StringTable.GetString13444
                                    colIndex(3) = colIdx
                                Case StringTable.GetString13445, StringTable.GetString13446
                                    colIndex(4) = colIdx
                                Case StringTable.GetCachedString2873
                                    colIndex(5) = colIdx
                                Case StringTable.Text6943
                                    colIndex(6) = colIdx
                            End Select
                        Next
                    Else
                        ' The row is added before its cells are filled, so a failure part-way
                        ' leaves a partly filled row in the grid.
                        grid.Rows.Add(1)
                        For cellIdx As Integer = 0 To fields.Length - 1
                            grid(StringTable.GetString13438 & cellIdx + 1, grid.RowCount - 1).Value = fields(cellIdx).Trim.Replace(StringTable.GetString13447, StringTable.CachedText1528)
                            ' Only rows whose year cell equals SelectedYear compete to become the
                            ' best row.
                            If colIndex(0) = cellIdx Then
                                If grid(StringTable.GetString13438 & cellIdx + 1, grid.RowCount - 1).Value = DataHelpers.SelectedYear Then
                                    Try
                                        If bestValue <> StringTable.DefaultText Then
                                            Try
                                                ' A positive difference from the current best date
                                                ' to this row's date makes this row the new best, so
                                                ' the latest date wins.
                                                If ToolModule.GetDateDifference(bestDate, fields(colIndex(3)).ToString.Trim, False) > 0 Then
                                                    bestRow = grid.RowCount - 1
                                                    bestValue = fields(colIndex(2)).ToString.Trim
                                                    bestDate = fields(colIndex(3)).ToString.Trim
                                                End If

                                            Catch

                                                ' If the dates cannot be compared, the value column
                                                ' decides numerically through Val, so "10" beats "9"
                                                ' even though it sorts lower as text.
                                                If Val(fields(colIndex(2))) > Val(bestValue) Then
                                                    bestRow = grid.RowCount - 1
                                                    bestValue = fields(colIndex(2))
                                                    bestDate = fields(colIndex(3))
                                                End If

                                            End Try

                                        Else
                                            ' The first matching row becomes the best without any
                                            ' comparison.
                                            bestRow = grid.RowCount - 1
                                            bestValue = fields(colIndex(2)).ToString.Trim
                                            bestDate = fields(colIndex(3)).ToString.Trim

                                        End If

                                    Catch
                                    End Try

                                End If
                            End If

                            ' Only the first data row sets widths: 10 pixels per character times
                            ' ScaleFactor, e.g. a 4-character value at scale 1.5 gives 60.
                            If grid.RowCount = 1 Then grid.Columns(StringTable.GetString13438 & cellIdx + 1).Width = Len(grid(StringTable.GetString13438 & cellIdx + 1, grid.RowCount - 1).Value) * 10 * DataHelpers.ScaleFactor
                        Next
                        ' bestRow works as a flag that this line produced a new best. It is reset
                        ' to -1 below, while shownRow keeps the highlighted row across lines.
                        If bestRow > -1 Then
                            Me.RecordTitleLabel.Text = StringTable.GetString13448 & grid(colIndex(1), bestRow).Value
                            GetLabel2.Text = grid(colIndex(2), bestRow).Value
                            GetLabel4.Text = grid(colIndex(3), bestRow).Value
                            RecordStatusLabel.Text = grid(colIndex(4), bestRow).Value
                            ' Known status codes, compared in upper case, are replaced by display
                            ' texts; other codes are shown as they are.
                            If RecordStatusLabel.Text.ToUpper = StringTable.LazyString2147 Then RecordStatusLabel.Text = StringTable.GetString13172
                            If RecordStatusLabel.Text.ToUpper = StringTable.CachedText1438 Then RecordStatusLabel.Text = StringTable.GetString13173
                            If RecordStatusLabel.Text.ToUpper = StringTable.CachedText1416 Then RecordStatusLabel.Text = StringTable.GetString13449
                            Try
                                ' A note column found at position 0 fails this test, so the other
                                ' note column (slot 5) is used instead.
                                If colIndex(6) > 0 Then
                                    RecordNoteLabel.Text = grid(colIndex(6), bestRow).Value
                                Else
                                    RecordNoteLabel.Text = grid(colIndex(5), bestRow).Value
                                End If

                            Catch ex As Exception
                                RecordNoteLabel.Text = grid(colIndex(5), bestRow).Value

                            End Try
                            ' Only one row is blue at a time: the previous best goes back to
                            ' black.
                            If shownRow >= 0 Then grid.Rows(shownRow).DefaultCellStyle.ForeColor = Color.Black
                            grid.Rows(bestRow).DefaultCellStyle.ForeColor = Color.Blue
                            shownRow = bestRow
                            bestRow = -1
                        ElseIf shownRow < 0 Then
                            ' Until a row for the year has been found, the record labels hold
                            ' default texts after every line.
                            Me.RecordTitleLabel.Text = StringTable.DefaultText
                            GetLabel2.Text = StringTable.DefaultText
                            GetLabel4.Text = StringTable.DefaultText
                            RecordStatusLabel.Text = StringTable.DefaultText
                            RecordStatusLabel.Text = StringTable.LazyString2147
                            RecordNoteLabel.Text = StringTable.GetString4627

                            If bestRow >= 0 Then grid.Rows(bestRow).DefaultCellStyle.ForeColor = Color.Black

                        End If

                    End If
                Catch
                End Try
            Next

        Catch

        End Try
        ' Styling failures are ignored, so the data stays loaded even if the font cannot be
        ' created.
        Try
            grid.RowTemplate.Height = 25
            grid.ColumnHeadersHeight = 32
            grid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.GridFontName, 11)
            grid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            grid.DefaultCellStyle.Font = New Font(StringTable.GridFontName, 10, FontStyle.Regular)
            grid.RowsDefaultCellStyle.Font = New Font(StringTable.GridFontName, 10, FontStyle.Regular)
            grid.AlternatingRowsDefaultCellStyle.Font = New Font(StringTable.GridFontName, 10, FontStyle.Regular)

        Catch

        End Try

        ' AllCells mode sizes columns to their content, which takes over from the widths set on
        ' the first row.
        grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

    End Sub
    ''' <summary>
    ''' Shows the grid panel; any exception is discarded.
    ''' </summary>
    Private Sub OnRefreshClick2(sender As Object, e As EventArgs)
        Try

            ShowGridPanel(sender, e)

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Reads records separated by the CachedText1528 separator: the first record is the header, and
    ''' each later one becomes a grid row. Text after the last separator is never loaded, because
    ''' the loop stops when no separator is left.
    ''' </summary>
    Public Sub LoadBlockGrid(filePath As String, ByRef grid As DataGridView)
        Try
            Dim fileText As String = Forms2.FileHelper.FileSystem.ReadAllText(filePath)
            Dim line As String = StringTable.DefaultText

            grid.Rows.Clear()
            grid.Columns.Clear()
            ' Each pass consumes exactly one record from the front of fileText, so the loop ends
            ' once no separator remains.
            While fileText.IndexOf(StringTable.CachedText1528) > -1
                Try
                    Dim cols() As String
                    Dim colIdx As Integer

                    ' The first pass, with the grid still empty, treats the text before the first
                    ' separator as the header row.
                    If grid.Rows.Count = 0 Then
                        line = Mid(fileText, 1, fileText.IndexOf(StringTable.CachedText1528))
                        cols = Split(line, StringTable.GetString1076)
                        For colIdx = 0 To cols.Length - 1
                            grid.Columns.Add(StringTable.GetString13438 & colIdx + 1, cols(colIdx))
                        Next
                        Try
                            ' One extra column is added after the header columns and is titled
                            ' with the same note header that LoadDelimitedGrid looks for.
                            grid.Columns.Add(StringTable.GetString13438 & cols.Length + 1, StringTable.Text6943)
                        Catch

                        End Try
                        Try
                            ' Mid is 1-based while IndexOf is 0-based, so a separator found at
                            ' index p resumes the text at index p+2. For example, a separator at
                            ' index 3 drops everything up to index 4 and resumes at index 5.
                            fileText = Mid(fileText, fileText.IndexOf(StringTable.CachedText1528) + 3)
                        Catch

                        End Try
                    End If
                    line = Mid(fileText, 1, fileText.IndexOf(StringTable.CachedText1528))
                    cols = Split(line, StringTable.GetString1076)
                    grid.Rows.Add(1)
                    For cellIdx As Integer = 0 To cols.Length - 1
                        ' Two escape markers inside a field are turned back into the separator, so
                        ' a cell can hold multiline text.
                        grid(StringTable.GetString13438 & cellIdx + 1, grid.RowCount - 1).Value = cols(cellIdx).Trim.Replace(StringTable.GetString13447, StringTable.CachedText1528).Replace(StringTable.GetString13450, StringTable.CachedText1528)

                        ' Only the first row sets widths, at 20 pixels per character times
                        ' ScaleFactor.
                        If grid.Rows.Count = 1 Then grid.Columns(StringTable.GetString13438 & cellIdx + 1).Width = Len(grid(StringTable.GetString13438 & cellIdx + 1, grid.RowCount - 1).Value) * 20 * DataHelpers.ScaleFactor
                    Next
                Catch

                End Try
                ' The advance sits in its own Try so that a record that failed to parse is still
                ' consumed and the loop keeps moving.
                Try

                    fileText = Mid(fileText, fileText.IndexOf(StringTable.CachedText1528) + 3)
                Catch

                End Try
            End While

        Catch
        End Try

        ' Column scaling runs even when reading the file failed.
        ScreenScaler.ScaleGridColumns(grid, -1)

    End Sub
    ''' <summary>
    ''' Shows slot 6 as block records in ResultGrid, read-only and top-left aligned so multiline
    ''' cells read from the top.
    ''' </summary>
    Private Sub OnDetailsClick(sender As Object, e As EventArgs)
        Me.DetailsPanel.BringToFront()
        Me.DetailsPanel.Visible = True
        Me.ResultGrid.ReadOnly = True
        Me.ResultGrid.DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        LoadBlockGrid(AppLifecycle.EntryFiles(6), Me.ResultGrid)
    End Sub
    ''' <summary>
    ''' Loads the default document, then shows GetPanel16 and keeps the grid panel hidden until a
    ''' slot is opened.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs)
        LoadDocument(StringTable.DefaultText)
        ' The text box and its label appear only when FileSuffix is 1.
        If ReportExporter.FileSuffix <> 1 Then
            GetTextBoxField54.Visible = False
            GetLabel24.Visible = False
        End If
        Me.GridPanel.Visible = False
        GetPanel16.Visible = True
        GetPanel16.BringToFront()
    End Sub
End Class
End Namespace
