' Runs the line-item side of a data entry form: a grid of items, the entry textboxes that fill or
' edit one row, totals, database writes, and a date-filtered report and export. The _isAddingNew
' flag is shared state: ResetEntryFields clears it so SaveEntry2 appends a new row, and
' BeginEditing sets it so SaveEntry2 overwrites the current row. Edit mode and grid mode are
' switched by enabling GetFooterPanel2 or GetGridPanel, and ReturnToGrid undoes what
' ResetEntryFields and BeginEditing set. StartEntry disables EntryPanel while items are entered,
' and ToggleSaveOrCancel re-enables it after copying the summed amount back.
Imports App.Forms
Imports DataEntry
Imports Localization
Imports Reports

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Passes grid cell clicks straight to LoadRowDetails with the same sender and event arguments.
    ''' </summary>
    Private Sub HandleGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
        LoadRowDetails(sender, e)
    End Sub
    ''' <summary>
    ''' Passes the mouse event to ConfirmEdit unchanged.
    ''' </summary>
    Private Sub HandleMouseForward(sender As Object, e As MouseEventArgs)
        ConfirmEdit(sender, e)
    End Sub
    ''' <summary>
    ''' Acts only when _viewMode is 2 and RunCounter is at least 2020. The checkbox then decides
    ''' whether the detail panel is shown in front or sent back and hidden.
    ''' </summary>
    Private Sub ToggleDetailPanel(sender As Object, e As EventArgs)
        If _viewMode = 2 And DataHelpers.RunCounter >= 2020 Then
            If GetEnabledCheckBox.Checked Then
                GetDetailPanel.Visible = True
                GetDetailPanel.BringToFront()
            Else
                GetDetailPanel.SendToBack()
                GetDetailPanel.Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Overwrites the code textbox with the second note textbox's text, dropping whatever the code
    ''' textbox held.
    ''' </summary>
    Private Sub CopyBoxText(sender As Object, e As EventArgs)
        GetCodeTextbox.Text = GetNoteTextbox2.Text
    End Sub

    ''' <summary>
    ''' RecalculateTotals runs when an existing record is being edited or the form is dirty.
    ''' Otherwise nothing happens.
    ''' </summary>
    Private Sub SaveIfChanged(sender As Object, e As EventArgs)
        If Me._editingExisting = True Or Me.IsDirty = True Then
            Me.RecalculateTotals()
        End If
    End Sub

    ''' <summary>
    ''' The content panel opens only when the entry mode setting equals the StringTable value and
    ''' _recordCount is positive. With a count of zero or less, the user gets an information message
    ''' and focus returns to the amount textbox.
    ''' </summary>
    Private Sub StartEntry(sender As Object, e As EventArgs)
        If DataHelpers.TargetObject(DataHelpers.EntryModeKey) = StringTable.GetString1018() Then
            If _recordCount > 0 Then

                ' EntryPanel stays disabled while the content panel is open. ToggleSaveOrCancel is
                ' what enables it again.
                EntryPanel.Enabled = False
                GetContentPanel.Visible = True
                GetContentPanel.BringToFront()

                ' Outside browsing mode the entry fields are cleared for a fresh item. In browsing
                ' mode focus goes to the item grid instead.
                If IsBrowsing = False Then
                    Me.ResetEntryFields(sender, e)
                Else
                    GetItemsGrid2.Focus()
                End If
            Else
                MsgBox(StringTable.GetString8942(), MsgBoxStyle.Information)

                GetAmountTextbox.Focus()

            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the four entry textboxes and sets _isAddingNew to False, so the next SaveEntry2
    ''' appends a row and then stays in edit mode for another item. The grid is locked and the
    ''' footer unlocked until ReturnToGrid reverses both.
    ''' </summary>
    Private Sub ResetEntryFields(sender As Object, e As EventArgs)
        _isAddingNew = False
        GetSortTextbox.Text = StringTable.DefaultText()
        GetFilterTextbox.Text = StringTable.DefaultText()
        GetErrorTextbox.Text = StringTable.DefaultText()
        GetReferenceTextbox.Text = StringTable.DefaultText()
        GetGridPanel.Enabled = False
        GetFooterPanel2.Enabled = True
        GetSortTextbox.Focus()
    End Sub
    ''' <summary>
    ''' Sets _isAddingNew to True and leaves the field contents alone, so SaveEntry2 overwrites the
    ''' current grid row and returns to the grid. LoadSelectedRow is what fills the fields from that
    ''' row.
    ''' </summary>
    Private Sub BeginEditing(sender As Object, e As EventArgs)
        _isAddingNew = True

        GetGridPanel.Enabled = False
        GetFooterPanel2.Enabled = True

        GetSortTextbox.Focus()

    End Sub

    ''' <summary>
    ''' Copies the current row into the entry fields in the reverse of SaveEntry2's mapping: items
    ''' column to the sort box, column 22 to the filter box, 32 to the error box and 42 to the
    ''' reference box.
    ''' </summary>
    Private Sub LoadSelectedRow(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If ((IsNothing(GetItemsGrid2.CurrentRow)) = False) Then
                GetSortTextbox.Text = GetItemsGrid2.CurrentRow.Cells(GetItemsTextColumn.Name).Value
                GetFilterTextbox.Text = GetItemsGrid2.CurrentRow.Cells(GetTextColumn22.Name).Value
                GetErrorTextbox.Text = GetItemsGrid2.CurrentRow.Cells(GetTextColumn32.Name).Value
                GetReferenceTextbox.Text = GetItemsGrid2.CurrentRow.Cells(GetTextColumn42.Name).Value
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' F2 starts a new item, F3 or Enter edits the current row, F4 deletes it, and F10 toggles
    ''' between saving and cancelling.
    ''' </summary>
    Private Sub HandleGridKeyDown2(sender As Object, e As KeyEventArgs)
        If (e.KeyCode = Keys.F2) Then
            ResetEntryFields(sender, e)
        ElseIf (e.KeyCode = Keys.F3 Or e.KeyCode = Keys.Enter) Then
            BeginEditing(sender, e)
        ElseIf e.KeyCode = Keys.F4 Then
            DeleteSelectedRecord(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            ToggleSaveOrCancel(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' A delete needs two Yes answers. DefaultButton2 makes No the default in both boxes, so
    ''' pressing Enter twice keeps the row.
    ''' </summary>
    Private Sub DeleteSelectedRecord(sender As Object, e As EventArgs)
        Try
            Dim firstAnswer = MsgBox(StringTable.GetString8944(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255())
            If ((firstAnswer = MsgBoxResult.Yes)) Then
                Dim secondAnswer = MsgBox(StringTable.GetString8947(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255())
                If ((secondAnswer = MsgBoxResult.Yes)) Then
                    ' The database row goes first, keyed by the current row's cell in the
                    ' StringTable-named column. Only after that is the grid row removed and the
                    ' button states refreshed, so a failed statement jumps to Catch with the grid
                    ' unchanged.
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8957() & GetItemsGrid2.CurrentRow.Cells(StringTable.StringAt7144()).Value, False, True, StringTable.DefaultText())
                    GetItemsGrid2.Rows.RemoveAt(GetItemsGrid2.CurrentRow.Index)
                    Me.UpdateButtonStates2()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sends the report panel back before hiding it, in the reverse order of ShowReportPanel.
    ''' </summary>
    Private Sub HideReportPanel(sender As Object, e As EventArgs)
        GetPanel24.SendToBack()
        GetPanel24.Visible = False
    End Sub
    ''' <summary>
    ''' _dateFilter is rebuilt only when DateFilterMode is 0; in any other mode the previous filter
    ''' is reused by RefreshGrid. Val turns each picker's save-format text into a number. A result
    ''' of 0, as from non-numeric text, leaves that bound out.
    ''' </summary>
    Private Sub ApplyFilter(sender As Object, e As EventArgs)
        If Me.DateFilterMode = 0 Then
            Me._dateFilter = StringTable.DefaultText()
            Dim tDateFrom As Integer = Val(Me.GetDatePicker4.SetDateInSaveFormat())
            Dim tDateTo As Integer = Val(Me.GetDatePicker3.SetDateInSaveFormat())

            If tDateFrom > 0 Then
                ' The lower bound assigns with = and so replaces the reset value. The upper bound
                ' appends with &=, so with both dates positive the filter holds the from clause
                ' followed by the to clause.
                Me._dateFilter = StringTable.GetString9067() & tDateFrom & StringTable.GetString1059()
            End If

            If tDateTo > 0 Then
                Me._dateFilter &= StringTable.GetString9068() & tDateTo & StringTable.GetString1059()
            End If
        End If
        ' The grid refreshes with -1 before the panel is hidden, whether or not the filter
        ' changed.
        Me.RefreshGrid(-1)
        HideReportPanel(sender, e)
    End Sub

    ''' <summary>
    ''' Shows the report panel in front and puts focus on the from-date picker first.
    ''' </summary>
    Private Sub ShowReportPanel(sender As Object, e As EventArgs)
        GetPanel24.Visible = True
        GetPanel24.BringToFront()
        GetDatePicker4.Focus()
    End Sub

    ''' <summary>
    ''' Export stops with a message if either PrimaryInfo or SecondaryInfo is blank after trimming.
    ''' Both must be filled before anything is loaded or deleted.
    ''' </summary>
    Private Sub ExportReport(sender As Object, e As EventArgs)
        If DataHelpers.PrimaryInfo.Trim() = StringTable.DefaultText() Then
            MsgBox(StringTable.GetString9069(), MsgBoxStyle.Information)
            Exit Sub
        ElseIf DataHelpers.SecondaryInfo.Trim() = StringTable.DefaultText() Then
            MsgBox(StringTable.GetString9070(), MsgBoxStyle.Information)
            Exit Sub
        End If

        ' CompanyCode is cleared before LoadAccountNames passes each loaded name to
        ' ActivityLog.AddItem.
        ActivityLog.CompanyCode = StringTable.DefaultText()

        'Fill Data
        Me.LoadAccountNames(DataHelpers.ConnectionHolder2.connectionString, Me._documentCode, StringTable.StringAt7202(), mySWTOOL.melraRel.ToolModule.queryStr)

        'Show Report
        ReportExporter.OutputSubfolder = ReportExporter.DefaultFolder & StringTable.GetString9071()
        ' Creates the output subfolder if it is missing, so the deletes and the export below have
        ' a folder to work in.
        If Not My.Computer.FileSystem.DirectoryExists(ReportExporter.OutputSubfolder) Then
            My.Computer.FileSystem.CreateDirectory(ReportExporter.OutputSubfolder)
        End If

        Dim tCodes As String = ActivityLog.CompanyCode
        ' Counts commas in CompanyCode as it stands after loading. For example, three commas gives
        ' 3: the message later reports 3 + 1 = 4, and ExportRecord receives 5000 * 3 = 15000. With
        ' no comma, that argument is 0.
        Dim tNumberOfProd = tCodes.Where(Function(c As Char) c = ","c).Count()
        Try
            ' Old output files are deleted before exporting, and a failure such as a missing file
            ' is ignored. This way, a file found afterwards comes from this run.
            My.Computer.FileSystem.DeleteFile(ReportExporter.OutputSubfolder & StringTable.GetString9072())
        Catch
        End Try

        ' The output path includes AppLifecycle.SessionId, and the same path is deleted, exported
        ' to and then checked.
        Dim tOutputReport = ReportExporter.OutputSubfolder & StringTable.GetString9073() & AppLifecycle.SessionId & StringTable.GetCachedString2867()
        Try
            My.Computer.FileSystem.DeleteFile(tOutputReport)
        Catch
        End Try

        ReportExporter.ExportRecord(StringTable.GetString9074(), ActivityLog.CompanyCode, StringTable.DefaultText(), StringTable.DefaultText(), True, Nothing, 5000 * tNumberOfProd, StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.DefaultText(), StringTable.ReportOptionText(), StringTable.DefaultText(), StringTable.DefaultText(), False)

        ' The existence of the output file is the only success test. If it is missing, no message
        ' or viewer appears.
        If My.Computer.FileSystem.FileExists(tOutputReport) = True Then
            MsgBox(StringTable.GetString9075() & tNumberOfProd + 1 & StringTable.GetString9076(), MsgBoxStyle.Information)

            My.Forms.ReportViewerForm.ReportModeInd = 0
            My.Forms.ReportViewerForm.rptFile = tOutputReport
            ' Paper size follows CurrentMode: ModeSummary gives 0, AdminRole 1, CategoryExpense 2
            ' and CategoryTransfer 3. Any other mode keeps the viewer's earlier PaperSizeInd.
            Select Case Me.CurrentMode
                Case Me.ModeSummary : My.Forms.ReportViewerForm.PaperSizeInd = 0
                Case Me.AdminRole : My.Forms.ReportViewerForm.PaperSizeInd = 1
                Case Me.CategoryExpense : My.Forms.ReportViewerForm.PaperSizeInd = 2
                Case Me.CategoryTransfer : My.Forms.ReportViewerForm.PaperSizeInd = 3
            End Select
            My.Forms.ReportViewerForm.PrinterAreaSelect = 1

            My.Forms.ReportViewerForm.Show()
            My.Forms.ReportViewerForm.WindowState = FormWindowState.Normal
            My.Forms.ReportViewerForm.BringToFront()
            My.Forms.ReportViewerForm.Activate()
        End If
    End Sub
    ''' <summary>
    ''' Builds a query from fieldName, tableName and whereClause. whereClause is pasted directly
    ''' after tableName, so it must carry its own leading text or be empty. Each non-blank value is
    ''' trimmed, uppercased and passed to ActivityLog.AddItem, and blank values are skipped.
    ''' </summary>
    Public Function LoadAccountNames(ByVal conn As OleDb.OleDbConnection, ByVal tableName As String, ByVal fieldName As String,
                           ByVal whereClause As String)
        Dim cPackID As New ArrayList
        Dim cmd As OleDb.OleDbCommand = Nothing
        Dim myReader As OleDb.OleDbDataReader = Nothing

        cmd = New OleDb.OleDbCommand(StringTable.GetString5756() & fieldName & StringTable.GetString5757() & tableName & whereClause & StringTable.GetString1052() & fieldName & StringTable.GetString5758(), conn)
        Try
            myReader = cmd.ExecuteReader()
            Do While myReader.Read
                If Not myReader(fieldName).ToString().Trim() = StringTable.DefaultText() Then
                    ActivityLog.AddItem(myReader(fieldName).ToString().ToUpper.Trim)
                End If
            Loop
            DataHelpers.CloseReader(cmd, myReader, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
            If myReader IsNot Nothing AndAlso Not myReader.IsClosed Then myReader.Close()
            cmd.Dispose()
        End Try

        Return cPackID
    End Function
    ''' <summary>
    ''' Adds Val of column 42 over every row, and Val turns non-numeric text into 0. total is
    ''' inferred as Integer, so each running sum is converted back to a whole number before the next
    ''' row is added.
    ''' </summary>
    Private Sub SumAmounts()
        Try
            Dim row = 0
            Dim total = 0

            For row = 0 To GetItemsGrid2.RowCount - 1
                total += Val(GetItemsGrid2.Item(GetTextColumn42.Name, row).Value)
            Next

            GetGridTextbox.Text = total
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' With the footer enabled, the user is in item editing and is sent back to the grid. Otherwise
    ''' the item entry is finished and control returns to the main entry panel.
    ''' </summary>
    Private Sub ToggleSaveOrCancel(sender As Object, e As EventArgs)

        If (GetFooterPanel2.Enabled = True) Then
            ReturnToGrid()
        Else
            Me.SumAmounts()

            ' A positive item sum is copied into Textbox9 and locked there, so the main amount
            ' matches the items. A zero or negative sum leaves Textbox9 open for manual entry.
            If (Me.GetGridTextbox.Value > 0) Then
                Textbox9.Text = GetGridTextbox.Text
                Me.Textbox9.Enabled = False
            Else
                Me.Textbox9.Enabled = True
            End If
            EntryPanel.Enabled = True
            ' Undoes StartEntry: EntryPanel enabled again and the content panel hidden.
            GetContentPanel.Visible = False
            Textbox10.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Re-enables the grid and locks the footer, reversing the panel states set by ResetEntryFields
    ''' and BeginEditing.
    ''' </summary>
    Private Sub ReturnToGrid()
        GetGridPanel.Enabled = True
        GetFooterPanel2.Enabled = False
        GetItemsGrid2.Focus()
    End Sub

    ''' <summary>
    ''' Clears the grid and reloads every item row for NextSequence into six columns. The command
    ''' and reader are kept on DataHelpers.ConnectionHolder2 rather than in locals.
    ''' </summary>
    Private Sub ReloadGrid()
        Try
            Dim row = 0
            GetItemsGrid2.Rows.Clear()

            DataHelpers.ConnectionHolder2.command = New OleDb.OleDbCommand(StringTable.GetString9077() & NextSequence & StringTable.QuerySuffixText(), DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
            Do While DataHelpers.ConnectionHolder2.reader.Read

                ' Rows.Add(1) adds one empty row, and Count - 1 is its index, so each reader row
                ' fills the row just created.
                GetItemsGrid2.Rows.Add(1)

                row = GetItemsGrid2.Rows.Count - 1
                GetItemsGrid2.Item(GetItemsTextColumn.Name, row).Value = DataHelpers.ConnectionHolder2.reader(StringTable.Text6942()).ToString
                GetItemsGrid2.Item(GetTextColumn22.Name, row).Value = DataHelpers.ConnectionHolder2.reader(StringTable.Text6945())
                GetItemsGrid2.Item(GetTextColumn32.Name, row).Value = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7140())
                GetItemsGrid2.Item(GetTextColumn42.Name, row).Value = DataHelpers.ConnectionHolder2.reader(StringTable.AmountColumnText())
                GetItemsGrid2.Item(GetTextColumn52.Name, row).Value = DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1355())
                GetItemsGrid2.Item(GetTextColumn62.Name, row).Value = DataHelpers.ConnectionHolder2.reader(StringTable.KeyColumnText())
            Loop
            DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)

            Me.UpdateButtonStates2()

        Catch
            ' After an error, the rows loaded so far stay in the grid and the reader is closed if
            ' it is still open.
            MsgBox(Err.Description, MsgBoxStyle.Information)
            If DataHelpers.ConnectionHolder2.reader IsNot Nothing AndAlso Not DataHelpers.ConnectionHolder2.reader.IsClosed Then DataHelpers.ConnectionHolder2.reader.Close()
        End Try

    End Sub
    ''' <summary>
    ''' An empty grid unlocks Textbox9 for a manual amount, disables the two row buttons and focuses
    ''' the add button. Any rows lock Textbox9 and enable the buttons.
    ''' </summary>
    Private Sub UpdateButtonStates2()
        If GetItemsGrid2.RowCount = 0 Then
            Textbox9.Enabled = True
            GetStylishButton1.Enabled = False
            GetRemoveButton2.Enabled = False
            GetAddButton3.Focus()
        Else
            Textbox9.Enabled = False
            GetStylishButton1.Enabled = True
            GetRemoveButton2.Enabled = True
            GetItemsGrid2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' An item needs a non-blank name and a non-zero error-box value. Either failure shows a
    ''' message, focuses the offending field and saves nothing.
    ''' </summary>
    Private Sub SaveEntry2(sender As Object, e As EventArgs)
        If Me.GetSortTextbox.Text.Trim = StringTable.DefaultText() Then
            MsgBox(StringTable.GetString9078(), MsgBoxStyle.Information)
            GetSortTextbox.Focus()
            Exit Sub
        ElseIf GetErrorTextbox.Value = 0 Then
            MsgBox(StringTable.GetString9079(), MsgBoxStyle.Information)
            GetErrorTextbox.Focus()
            Exit Sub
        End If

        Dim tRow = 0
        Dim pName = GetSortTextbox.Text.Trim
        Dim gDollar = GetFilterTextbox.Value
        Dim Amount = GetErrorTextbox.Value
        Dim Tot = GetReferenceTextbox.Value

        ' When appending, every numeric column of the new row is set to 0 first. Columns 52 and
        ' 62, which have no entry field, then hold 0 instead of being empty.
        If _isAddingNew = False Then
            GetItemsGrid2.Rows.Add(1)
            tRow = GetItemsGrid2.Rows.Count - 1
            GetItemsGrid2.Item(GetTextColumn62.Name, tRow).Value = 0
            GetItemsGrid2.Item(GetTextColumn52.Name, tRow).Value = 0
            GetItemsGrid2.Item(GetTextColumn22.Name, tRow).Value = 0
            GetItemsGrid2.Item(GetTextColumn32.Name, tRow).Value = 0
            GetItemsGrid2.Item(GetTextColumn42.Name, tRow).Value = 0
        Else
            tRow = GetItemsGrid2.CurrentRow.Index
        End If

        GetItemsGrid2.Item(GetItemsTextColumn.Name, tRow).Value = pName
        GetItemsGrid2.Item(GetTextColumn22.Name, tRow).Value = gDollar
        GetItemsGrid2.Item(GetTextColumn32.Name, tRow).Value = Amount
        GetItemsGrid2.Item(GetTextColumn42.Name, tRow).Value = Tot
        Me.UpdateButtonStates2()

        ' An edited row sends the user back to the grid. An appended row clears the fields
        ' instead, so the next item can be typed straight away.
        If _isAddingNew = True Then
            Me.ReturnToGrid()
        Else
            ResetEntryFields(sender, e)
        End If

    End Sub
    ''' <summary>
    ''' The reference value is filter × error ÷ 100, rounded to a whole number with halves away from
    ''' zero. For example, 250 and 3 give 7.5, which rounds to 8.
    ''' </summary>
    Private Sub CalculateAmount()
        GetReferenceTextbox.Text = Math.Round(Me.GetFilterTextbox.Value * GetErrorTextbox.Value / 100, 0, MidpointRounding.AwayFromZero)
    End Sub

    ''' <summary>
    ''' Runs one statement for NextSequence first, then two statements per grid row. Each row gets a
    ''' scalar (default -1) into tCount, and that value is used in both of that row's statements.
    ''' </summary>
    Private Function WriteLedgerRows() As Boolean
        Dim ret = False
        Try
            Dim tCount As Integer = 0
            Dim tTimes = 0
            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString9080() & Me.NextSequence, False, True, StringTable.DefaultText())

            For tTimes = 0 To GetItemsGrid2.RowCount - 1
                Try
                    tCount = DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text6931(), -1)
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString9081() & tCount & StringTable.GetString1076() & Me.NextSequence & StringTable.ClauseSuffixText(), False, True, StringTable.GetString1077() & tCount)

                    ' Text values have single quotes doubled so an apostrophe stays inside its SQL
                    ' literal. Numeric columns go through CDec, so a non-numeric cell throws; the
                    ' inner Catch reports it for that row and the loop moves on.
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString,
                        StringTable.GetString9082() &
                        Me.RecordId &
                        StringTable.GetString8967() & GetQuantityTextbox.Text.Trim.Replace("'", "''") &
                        StringTable.GetString8968() & Me._recordCount &
                        StringTable.GetString8969() & GetAmountTextbox.Text.Trim.Replace("'", "''") &
                        StringTable.GetString8970() & Convert.ToString(GetItemsGrid2.Item(GetItemsTextColumn.Name, tTimes).Value).Replace("'", "''") &
                        StringTable.GetString8971() & CDec(GetItemsGrid2.Item(GetTextColumn22.Name, tTimes).Value) &
                        StringTable.GetString8972() & CDec(GetItemsGrid2.Item(GetTextColumn32.Name, tTimes).Value) &
                        StringTable.GetString8973() & CDec(GetItemsGrid2.Item(GetTextColumn42.Name, tTimes).Value) &
                        StringTable.GetString1046() & tCount, False, True, StringTable.DefaultText())
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.OkOnly)
                End Try
            Next
        Catch
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Recomputes the reference value whenever a field it depends on changes.
    ''' </summary>
    Private Sub RecalculateOnChange(sender As Object, e As EventArgs)
        CalculateAmount()
    End Sub

    ''' <summary>
    ''' Export runs only after a Yes answer. The progress bar's maximum is the row count and it
    ''' steps once per row, checked or not, so it reaches the end.
    ''' </summary>
    Private Sub ExportAllRows()
        Try
            Dim answer = MsgBox(StringTable.GetString9083(), vbYesNo)
            If answer = vbYes Then
                Dim tPartCode = StringTable.DefaultText()
                My.Forms.ProgressForm.Pb_Report.Maximum = Me.DataGrid1.RowCount
                My.Forms.ProgressForm.Pb_Report.Value = 0
                My.Forms.ProgressForm.Pb_Report.Step = 1
                My.Forms.ProgressForm.Set_Mess(StringTable.DefaultText())
                For i = 0 To Me.DataGrid1.RowCount - 1
                    My.Forms.ProgressForm.pb()

                    Try
                        If CBool(Me.DataGrid1.Item(Me.GetCheckBoxColumn1.Name, i).Value) = True Then
                            Try

                                ' The code is the prefix, then a month padded to two digits when
                                ' the month flag is 1 (for example, 3 becomes 03), then a
                                ' StringTable text when the day flag is 1, then column 21, then
                                ' the suffix.
                                tPartCode = ImportModule.RecordValues(CInt(ImportModule.PrefixIndex))
                                If DataHelpers.TargetObject(DataHelpers.MonthPrefixKey) = 1 Then
                                    tPartCode &= DataHelpers.PadLeftText(mySWTOOL.melraRel.ToolModule.GetMon(Me.DataGrid1.Item(Me.GetTextColumn20.Name, i).Value, False), 2, "0"c)
                                End If

                                If DataHelpers.TargetObject(DataHelpers.DayPrefixKey) = 1 Then
                                    tPartCode &= StringTable.GetString1125()
                                End If

                                tPartCode += Me.DataGrid1.Item(Me.GetTextColumn21.Name, i).Value.ToString
                                tPartCode += ImportModule.RecordValues(CInt(ImportModule.SuffixIndex))
                            Catch
                                ' If any part of that build throws, the code falls back to prefix,
                                ' column 21 and suffix with no month or day parts.
                                tPartCode = ImportModule.RecordValues(CInt(ImportModule.PrefixIndex)) & Me.DataGrid1.Item(Me.GetTextColumn21.Name, i).Value & ImportModule.RecordValues(CInt(ImportModule.SuffixIndex))
                            End Try

                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString,
                                StringTable.CachedText1268() &
                                Me._documentCode & StringTable.StringAt7382() &
                                tPartCode.Replace("'", "''") &
                                StringTable.GetString1107() &
                                Me.DataGrid1.Item(Me.GetColumn35.Name, i).Value,
                                False, True, StringTable.DefaultText())
                        End If
                    Catch
                        ' A failing row shows its index i in the message title, and the loop
                        ' continues with the next row.
                        MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.GetCachedString7870() & i)
                    End Try
                Next

            End If
        Catch
        End Try

        ' The progress form is closed outside the Try, so it closes whether the user answered Yes
        ' or No.
        My.Forms.ProgressForm.Close()
    End Sub

    ''' <summary>
    ''' Acts only when RunCounter is at least 2023 and the mode is ModeSummary, CategoryExpense or
    ''' CategoryTransfer. AdminRole and other modes leave the controls as they are. Calling it with
    ''' no argument disables them.
    ''' </summary>
    Private Sub SetControlsEnabled2(Optional isEnabled As Boolean = False)
        If DataHelpers.RunCounter >= 2023 Then
            If Me.CurrentMode = Me.ModeSummary Or Me.CurrentMode = Me.CategoryExpense Or Me.CurrentMode = Me.CategoryTransfer Then
                Me.DatePicker1.Enabled = isEnabled
                Textbox1.Enabled = isEnabled
                GetCaption16.Enabled = isEnabled
                GetQuantityTextbox.Enabled = isEnabled
                GetLabel172.Enabled = isEnabled
                GetPrintButton.Enabled = isEnabled
                GetLabel142.Enabled = isEnabled
                GetLabel19.Enabled = isEnabled
                GetLabel05.Enabled = isEnabled
                GetPaddedCodeTextbox.Enabled = isEnabled
                GetConfirmButton.Enabled = isEnabled
                Button7.Enabled = isEnabled
                StylishButton4.Enabled = isEnabled
                GetTextBox42.Enabled = isEnabled
                GetOptionToggle.Enabled = isEnabled
                GetNameTextbox2.Enabled = isEnabled
                GetEntryTextbox.Enabled = isEnabled
                GetHelpBox2.Enabled = isEnabled
                GetSelectionCombo.Enabled = isEnabled
                GetCaption28.Enabled = isEnabled
                GetCaption26.Enabled = isEnabled
                GetSecondaryHelpBox.Enabled = isEnabled
                GetCategoryCombo3.Enabled = isEnabled
                GetInfoTextbox.Enabled = isEnabled
                GetButton02.Enabled = isEnabled
                GetCaption19.Enabled = isEnabled

            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the row given by e.RowIndex, not the current row; the current row is only checked for
    ''' existence. A header click gives -1, which throws and is ignored.
    ''' </summary>
    Private Sub ShowCellDetail(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If ((IsNothing(GetHistoryGrid.CurrentRow)) = False) Then
                GetLabel54.Text = GetHistoryGrid.Item(StringTable.Text7039(), e.RowIndex).Value
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Rows whose StringTable-named column is non-blank turn MintCream, and the rest turn white. A
    ''' Nothing value throws on ToString, and that row keeps its earlier color.
    ''' </summary>
    Private Sub ColorRowsByStatus()
        For i As Integer = 0 To GetHistoryGrid.RowCount - 1
            Try
                If Not GetHistoryGrid.Item(StringTable.Text7039(), i).Value.ToString.Trim = StringTable.DefaultText() Then
                    GetHistoryGrid.Rows(i).DefaultCellStyle.BackColor = Color.MintCream
                Else
                    GetHistoryGrid.Rows(i).DefaultCellStyle.BackColor = Color.White
                End If
            Catch
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Copies the text across and then runs the date validation handler, so the check sees the new
    ''' value.
    ''' </summary>
    Private Sub CopyFieldAndRefresh(sender As Object, e As EventArgs)
        GetTextbox14.Text = GetTextBox23.Text
        OnDateValidating(sender, e)
    End Sub
End Class
End Namespace
