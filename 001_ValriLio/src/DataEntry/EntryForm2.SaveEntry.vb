' Code-behind for an entry form that keeps a name list file, loads one record and per-entry
' archive grids over OLE DB, and checks or recalculates the values typed into its controls. Most
' handlers either show or hide overlay panels or push values between paired controls.
' UpdateFieldStates keeps two numeric fields consistent, so each one is derived from the other
' two. Database reads go through shared connections on DataHelpers and on the _cursor field, and
' each reader is closed through DataHelpers.CloseReader.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm2
    Inherits Form

    ''' <summary>
    ''' Adds the typed name to the list file and to EntryNameCombo only when no existing line
    ''' matches it, ignoring case. File lines are not trimmed, so a stored line with extra spaces
    ''' counts as different. Nothing is written if the list file does not exist. The result is
    ''' always True.
    ''' </summary>
    Private Function SaveEntry() As Object
        Dim entryName As String = EntryNameCombo.Text.Trim
        If entryName.Trim <> StringTable.EmptyText Then
            If My.Computer.FileSystem.FileExists(DataHelpers.DataRoot & StringTable.EntryListFile) Then
                Dim lines = IO.File.ReadAllLines(DataHelpers.DataRoot & StringTable.EntryListFile)
                Dim lineIndex = 0
                Dim found = False
                For lineIndex = 0 To lines.Length - 1
                    If lines(lineIndex).ToLower = entryName.ToLower Then
                        found = True
                        Exit For
                    End If
                Next
                If Not found Then
                    ' The append flag adds CachedText1528 and then the name at the end of the file
                    ' instead of replacing the file.
                    My.Computer.FileSystem.WriteAllText(DataHelpers.DataRoot & StringTable.EntryListFile, StringTable.CachedText1528 & entryName, True)
                    EntryNameCombo.Items.Add(entryName)

                End If
            End If
        End If
        Return True
    End Function
#Region "FUNCTION, SUB"
    ''' <summary>
    ''' In mode two, SearchTextbox is the input and LimitTextbox is derived as Search / Range to two
    ''' decimals. For example, 10 / 4 gives 2.5, and a Range of 0 gives 0 rather than a division
    ''' error. In the other mode the formula runs the other way: Range × Limit, so 4 × 2.5 gives 10.
    ''' Gainsboro marks the derived field as read-only.
    ''' </summary>
    Private Sub UpdateFieldStates()
        If ModeRadioTwo.Checked Then
            SearchTextbox.Enabled = True
            SearchTextbox.BackColor = Color.White
            LimitTextbox.Enabled = False
            LimitTextbox.BackColor = Color.Gainsboro
            If RangeTextbox.Value = 0 Then
                LimitTextbox.Text = 0
            Else
                LimitTextbox.Text = Math.Round(SearchTextbox.Value / RangeTextbox.Value, 2)
            End If
        Else
            LimitTextbox.Enabled = True
            LimitTextbox.BackColor = Color.White
            SearchTextbox.Enabled = False
            SearchTextbox.BackColor = Color.Gainsboro
            SearchTextbox.Text = Math.Round(RangeTextbox.Value * LimitTextbox.Value, 2)
        End If
    End Sub
#End Region
#Region "SỰ KIỆN CÁC CONTROL"

    ''' <summary>
    ''' This handler and HandleRecalcChanged both rerun the same recalculation, so a change to the
    ''' mode or to any input keeps the derived field current.
    ''' </summary>
    Private Sub HandleToggleChanged(sender As Object, e As EventArgs)
        UpdateFieldStates()
    End Sub

    Private Sub HandleRecalcChanged(sender As Object, e As EventArgs)
        UpdateFieldStates()
    End Sub

    Private Sub HandleKeyDown2(sender As Object, e As KeyEventArgs)
        DataHelpers.MoveFocusOnKey(sender, e.KeyCode)
    End Sub

    Private Sub HandleBrowseClick(sender As Object, e As EventArgs)
        Try
            Dim fileDialog As New OpenFileDialog
            If fileDialog.ShowDialog = DialogResult.Cancel Then


            Else
                ' The path is shown even when loading fails. PictureBox.Load throws on a file that
                ' is not an image, and the Catch below reports that error.
                RemarksTextbox.Text = fileDialog.FileName
                If RemarksTextbox.Text.Trim <> StringTable.EmptyText Then
                    If My.Computer.FileSystem.FileExists(RemarksTextbox.Text.Trim) Then
                        LogoPictureBox.Load(RemarksTextbox.Text.Trim)
                        LogoPictureBox.Visible = True

                    End If
                End If

            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub LoadRecordFromDatabase(sender As Object, e As EventArgs)
        If HelpBox.Text.Trim <> StringTable.EmptyText Then

            Dim recordId As Integer = 0
            ' The record id is the last element of HelpBox.HelpValues and is appended straight
            ' onto the SELECT text.
            recordId = HelpBox.HelpValues(HelpBox.HelpValues.Length - 1)
            Dim command As New OleDbCommand(StringTable.SelectRecordSql & recordId, DataHelpers.DataConnection.Connection)
            Dim reader As OleDbDataReader = command.ExecuteReader
            ' Read advances to the first row. HasRows then decides whether any fields are copied
            ' onto the form.
            reader.Read()
            If reader.HasRows Then
                Try
                    EntryNameCombo.Text = reader(StringTable.StringAt7211)
                    CommentTextbox.Text = reader(StringTable.StringAt7210)
                    CodeTextBox.Text = reader(StringTable.CodeField)
                    FilterComboBox.Text = reader(StringTable.GetStringSlot2502)
                    VerifyCheckBox.Checked = IIf(reader(StringTable.GetString9064) = StringTable.GetString1018, True, False)
                    ' Errors in this inner group are swallowed, so the five fields above stay
                    ' filled even if the country or flag columns cannot be read.
                    Try
                        ' The stored value is one-based and the combo index is zero-based: a
                        ' stored 3 selects index 2.
                        CountryCombo.SelectedIndex = reader(StringTable.IndexField) - 1
                        ' Each checkbox is ticked when its column is greater than 0. The paired
                        ' text box shows the same raw value.
                        PrimaryCheckBox.Checked = IIf(reader(StringTable.GetString8843) > 0, True, False)
                        PrimaryTextbox.Text = reader(StringTable.GetString8843).ToString
                        EnableCheck.Checked = IIf(reader(StringTable.GetString8848) > 0, True, False)
                        DescriptionTextBox.Text = reader(StringTable.GetString8848).ToString
                    Catch ex As Exception
                    End Try

                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try

            End If
            DataHelpers.CloseReader(command,
            reader, Nothing)
        End If
    End Sub

    Private Sub OpenSettingsForm(sender As Object, e As EventArgs)
        My.Forms.SettingsForm.OpenedFromEntry = True
        My.Forms.SettingsForm.EditMode = False
        My.Forms.SettingsForm.Show()
    End Sub

    ''' <summary>
    ''' Clears _dataLoaded and returns the form to its new-entry layout. It hides the last
    ''' ResultsGrid column, when one exists, and focuses RegionCombo so an entry can be picked.
    ''' </summary>
    Private Sub ResetToNewEntry(sender As Object, e As EventArgs)
        _dataLoaded = False
        ActionLabel.Text = StringTable.NewEntryCaption
        If ResultsGrid.ColumnCount > 0 Then ResultsGrid.Columns(ResultsGrid.ColumnCount - 1).Visible = False
        ContentPanel.Visible = False
        GridPanel.Visible = True
        CountryLabel.Visible = True
        RegionCombo.Visible = True
        GridPanel.BringToFront()
        RegionCombo.Focus()
    End Sub

    Private Sub LoadEntryGrid(sender As Object, e As EventArgs)
        ' Val reads the leading number from position 104 of the combo text onward and gives 0 when
        ' no number is found.
        Dim entryNumber As Integer = Val(Mid(RegionCombo.Text, 104))
        Dim entryPath As String = DataHelpers.ArchiveRoot & StringTable.GetString1043 & entryNumber
        ' A scalar result of 1 switches the path from the normal archive prefix to
        ' AltArchivePrefix.
        If DataHelpers.GetScalar(DataHelpers.Accessor.Connection, StringTable.GetStringSlot2321 & entryNumber, False) = 1 Then
            entryPath = DataHelpers.ArchiveRoot & StringTable.AltArchivePrefix & entryNumber

        End If
        If My.Computer.FileSystem.FileExists(entryPath & StringTable.GetStringSlot2319) Then

            Try
                ' Any previous cursor connection is released first. The error when none is open is
                ' ignored.
                _cursor.Release(_cursor)
            Catch ex As Exception
            End Try
            _cursor.Open(StringTable.GetString1037 & entryPath & StringTable.GetStringSlot2320 & StatusFiles.TitleText & StringTable.ConnectionSuffix)
            DataHelpers.FillGrid(_cursor.Connection, StringTable.SelectEntriesSql, ResultsGrid)
            Try
                ' Column 0 stays editable, and every later column becomes read-only.
                For columnIndex = 1 To ResultsGrid.ColumnCount - 1
                    ResultsGrid.Columns(columnIndex).ReadOnly = True

                Next
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' DescriptionTextBox is editable only while EnableCheck is ticked. Unticking it resets the
    ''' text to 2.
    ''' </summary>
    Private Sub HandleDateToggle(sender As Object, e As EventArgs)
        DescriptionTextBox.Enabled = EnableCheck.Checked
        If EnableCheck.Checked = False Then
            DescriptionTextBox.Text = 2

        End If
    End Sub

    ''' <summary>
    ''' Opens the footer overlay and disables MainPanel until ValidateRows closes it again.
    ''' </summary>
    Private Sub ShowPanel(sender As Object, e As EventArgs)
        FooterPanel.Visible = True
        FooterPanel.BringToFront()
        MainPanel.Enabled = False
        FilterComboBox.Focus()
    End Sub

    Private Sub ValidateRows(sender As Object, e As EventArgs)
        Dim rowIndex = 0
        ' The last row is not checked. The first row with an empty rate combo cell shows its date
        ' in the message, selects that cell and keeps the overlay open.
        For rowIndex = 0 To ItemsGrid.RowCount - 2
            If Len(ItemsGrid.Rows(rowIndex).Cells(GetRateComboColumn.Name).Value) = 0 Then
                MsgBox(StringTable.MissingValuePrefix & ItemsGrid.Rows(rowIndex).Cells(GetRateDateColumn.Name).Value & StringTable.MessageSuffix, MsgBoxStyle.Information)

                ItemsGrid.Rows(rowIndex).Cells(GetRateComboColumn.Name).Selected = True
                ItemsGrid.Focus()
                Exit Sub
            End If
        Next
        FooterPanel.Visible = False
        MainPanel.Enabled = True
        ItemsGrid.Focus()
    End Sub

    Private Sub FormatDateCell(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If e.ColumnIndex = GetRateDateColumn.Index Then
                If Len(ItemsGrid.CurrentCell.Value) > 0 Then
                    Dim errorMessage As String = StringTable.EmptyText

                    ' A value of 5 to 9 characters is rebuilt from its first five characters, a
                    ' separator and a year. Because + binds tighter than &, RunCounter + 1 is
                    ' added before the text is joined when the month part (characters 4–5) is 3 or
                    ' less, and RunCounter + 0 otherwise. For example, a day-month of 15?02 gets
                    ' RunCounter + 1.
                    If Len(ItemsGrid.CurrentCell.Value) >= 5 And Len(ItemsGrid.CurrentCell.Value) < 10 Then
                        ItemsGrid.CurrentCell.Value = Mid(ItemsGrid.CurrentCell.Value, 1, 5) & StringTable.GetString1125 & DataHelpers.RunCounter + IIf(Val(Mid(ItemsGrid.CurrentCell.Value, 4, 2)) <= 3, 1, 0)
                    End If
                    ' And binds tighter than Or. Either separator position, 3 or 6, failing to
                    ' hold one of the two accepted characters rejects the value.
                    If Mid(ItemsGrid.CurrentCell.Value, 3, 1) <> StringTable.GetString1125 And Mid(ItemsGrid.CurrentCell.Value, 3, 1) <> StringTable.CachedText1480 Or Mid(ItemsGrid.CurrentCell.Value, 6, 1) <> StringTable.GetString1125 And Mid(ItemsGrid.CurrentCell.Value, 6, 1) <> StringTable.CachedText1480 Then
                        errorMessage = StringTable.GetString1059 & ItemsGrid.CurrentCell.Value & StringTable.InvalidDateSuffix
                    ElseIf Mid(ItemsGrid.CurrentCell.Value, 1, 2) < 1 Or Mid(ItemsGrid.CurrentCell.Value, 1, 2) > 31 Or Mid(ItemsGrid.CurrentCell.Value, 4, 2) < 1 Or Mid(ItemsGrid.CurrentCell.Value, 4, 2) > 12 Then
                        errorMessage = StringTable.GetString1059 & ItemsGrid.CurrentCell.Value & StringTable.InvalidDateSuffix
                    Else
                        If Len(ItemsGrid.CurrentCell.Value) <> 10 Then
                            errorMessage = StringTable.GetString1059 & ItemsGrid.CurrentCell.Value & StringTable.InvalidDateSuffix
                        Else
                            ' This reads as (year = 2017 And month < 7) Or year < RunCounter.
                            ' Either case rejects the date with the year-limit message.
                            If Mid(ItemsGrid.CurrentCell.Value, 7, 4) = 2017 And Mid(ItemsGrid.CurrentCell.Value, 4, 2) < 7 Or Mid(ItemsGrid.CurrentCell.Value, 7, 4) < DataHelpers.RunCounter Then
                                errorMessage = StringTable.GetString1059 & ItemsGrid.CurrentCell.Value & StringTable.YearLimitText & DataHelpers.RunCounter & StringTable.MessageSuffix
                            Else
                                ItemsGrid.CurrentCell.Value = Mid(ItemsGrid.CurrentCell.Value, 1, 10)
                            End If
                        End If
                    End If
                    ' Any error message clears the cell, so invalid dates are never kept.
                    If errorMessage.Trim <> StringTable.EmptyText Then
                        MsgBox(errorMessage)
                        ItemsGrid.CurrentCell.Value = StringTable.EmptyText
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Two Yes/No prompts, each defaulting to No, must both be accepted. Each row from
    ''' SelectImportSql is then renumbered in read order through UpdateImportSql, so the third row
    ''' read gets 3.
    ''' </summary>
    Private Sub ImportRecords(sender As Object, e As EventArgs)
        Try
            If MsgBox(StringTable.ConfirmImportText, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.ConfirmImportAgainText, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                    Dim i = 1
                    DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.SelectImportSql, DataHelpers.DataConnection.Connection)
                    ' The reader lives on the shared DataHelpers.DataConnection. The Catch closes
                    ' it when it is still open, so the shared reader is not left open after a
                    ' failure.
                    DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader()
                    While DataHelpers.DataConnection.Reader.Read

                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.UpdateImportSql & (i) & StringTable.GetString1135 & DataHelpers.DataConnection.Reader(StringTable.ImportKeyField), False, True, StringTable.EmptyText)
                        i = i + 1
                    End While
                    DataHelpers.CloseReader(
                    DataHelpers.DataConnection.Command,
                    DataHelpers.DataConnection.Reader, Nothing)
                    MsgBox(StringTable.ImportDoneText, MsgBoxStyle.Information)
                    DetailGrid.Focus()
                End If
            End If
        Catch ex As Exception
            If DataHelpers.DataConnection.Reader IsNot Nothing AndAlso Not DataHelpers.DataConnection.Reader.IsClosed Then
                DataHelpers.DataConnection.Reader.Close()
            End If
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' When ArchiveCheck is ticked, LanguageCombo is filled from EntryNameCombo only if it is
    ''' empty, so typed text is never overwritten. The toolbar's visibility follows the checkbox.
    ''' </summary>
    Private Sub SyncTextOnCheck(sender As Object, e As EventArgs)
        If ArchiveCheck.Checked And LanguageCombo.Text = StringTable.EmptyText Then
            LanguageCombo.Text = EntryNameCombo.Text
        End If

        ToolbarPanel.Visible = ArchiveCheck.Checked
    End Sub

    Private Sub HandleNavigationKey(sender As Object, e As KeyEventArgs)
        ' Any arrow or page key clears NameTextBox.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            NameTextBox.Text = StringTable.EmptyText
        End If
    End Sub

    Private Sub HandleKeyPress(sender As Object, e As KeyPressEventArgs)
        DataHelpers.RestrictKeyInput(e.KeyChar, NameTextBox)
    End Sub


    Private Sub HandleCellSwap(sender As Object, e As EventArgs)
        DataHelpers.FillTextFromGrid(ResultsGrid, ResultsGrid.CurrentCell.ColumnIndex, NameTextBox)
    End Sub

    Private Sub OpenReportForm(sender As Object, e As EventArgs)
        My.Forms.ReportForm.CallerForm = Me
        My.Forms.ReportForm.SourceGrid = DetailGrid
        My.Forms.ReportForm.Show()

    End Sub

    ''' <summary>
    ''' Up, down and page keys move focus into ResultsGrid. Left and right stay in the text box.
    ''' </summary>
    Private Sub HandleGridNavigation(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            ResultsGrid.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Ticking ActiveCheckBox pulls the rate column and its partner to display positions 3–4, or
    ''' 2–3 outside the default mode. Unticking sends them to 16–17, or 14–15, but only if the rate
    ''' column is still at its pulled position.
    ''' </summary>
    Private Sub ReorderColumns(sender As Object, e As EventArgs)
        If CurrentValue = DefaultModeCode Then
            If ActiveCheckBox.Checked Then
                DetailGrid.Columns(StringTable.RateColumnName).DisplayIndex = 3
                DetailGrid.Columns(StringTable.CachedString769).DisplayIndex = 4
            Else
                If DetailGrid.Columns(StringTable.RateColumnName).DisplayIndex = 3 Then
                    DetailGrid.Columns(StringTable.RateColumnName).DisplayIndex = 16
                    DetailGrid.Columns(StringTable.CachedString769).DisplayIndex = 17
                End If
            End If
        Else
            If ActiveCheckBox.Checked Then
                DetailGrid.Columns(StringTable.RateColumnName).DisplayIndex = 2
                DetailGrid.Columns(StringTable.CachedString769).DisplayIndex = 3
            Else
                If DetailGrid.Columns(StringTable.RateColumnName).DisplayIndex = 2 Then
                    DetailGrid.Columns(StringTable.RateColumnName).DisplayIndex = 14
                    DetailGrid.Columns(StringTable.CachedString769).DisplayIndex = 15
                End If
            End If
        End If

    End Sub

    Private Sub HandlePaint(sender As Object, e As PaintEventArgs)
    End Sub

    ''' <summary>
    ''' ShowOverlay and HideOverlay work as a pair. The header overlay disables MainPanel while it
    ''' is shown, and hiding it re-enables MainPanel and returns focus to EntryTextbox.
    ''' </summary>
    Private Sub ShowOverlay(sender As Object, e As EventArgs)
        HeaderPanel.Visible = True
        HeaderPanel.BringToFront()
        MainPanel.Enabled = False
        EmailTextbox.Focus()
    End Sub

    Private Sub HideOverlay(sender As Object, e As EventArgs)
        HeaderPanel.Visible = False

        MainPanel.Enabled = True
        EntryTextbox.Focus()
    End Sub

    Private Sub CalculateWeight(sender As Object, e As EventArgs)
        ' The two first inputs are each divided by 1000 and multiplied by the third and by 7.86,
        ' then rounded to three decimals. For example, 2000, 500 and 10 give 2 × 0.5 × 10 × 7.86 =
        ' 78.6.
        NameTextbox2.Text = Math.Round(CityTextbox.Value / 1000 * PostalCodeTextbox.Value / 1000 * AddressTextbox.Value * 7.86, 3)


    End Sub

    ''' <summary>
    ''' ContentPanel stays disabled after this method runs. Nothing here enables it again.
    ''' </summary>
    Private Sub ShowDateInput(sender As Object, e As EventArgs)
        ContentPanel.Enabled = False
        FooterPanel2.Visible = True
        FooterPanel2.BringToFront()
        BirthDatePicker.Text = StringTable.DateInputText
        StateComboBox.Focus()
    End Sub

    Private Sub RefreshData(sender As Object, e As EventArgs)
        DataHelpers.ReloadData()

    End Sub

    ''' <summary>
    ''' Unlike ValidateRows, this loop includes the last row. Every row's cell takes the
    ''' NewsletterCheckBox state.
    ''' </summary>
    Private Sub SetAllRowsChecked(sender As Object, e As EventArgs)
        For i = 0 To DetailGrid.RowCount - 1
            DetailGrid.Rows(i).Cells(StringTable.LazyString2231).Value = NewsletterCheckBox.Checked
        Next
    End Sub
#End Region
End Class
End Namespace
