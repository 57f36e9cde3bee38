' Handles the report form's events: toggling panels and filter controls, turning combo-box choices
' into filter fragments kept in fields, checking for an existing report file in the company
' folder, and writing one statement per row read from a query. Each filter handler stores its
' fragment in its own field (_dateFilter, _categoryFilter, _codeFilter and so on) and then calls
' SaveReport. ShowButtonView records the chosen button in _selectedButton, resets the filter
' combos, then calls SelectButton, SaveReport and ShowButtonContent in that order before setting
' which filter controls are visible. Grid events keep the custom text box in step with the current
' cell through DataHelpers.GetSelectedText and ApplyEditText.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes the overlay and re-enables the content panel that was disabled while the overlay was
    ''' shown.
    ''' </summary>
    Private Sub OnHideDetailClick(sender As Object, e As EventArgs)
        Me.GetOverlayPanel().Visible = False
        Me.GetContentPanel().Enabled = True
    End Sub

    Private Sub OnNoopClick(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Hides the option control, Button1 and Label5 first, so they stay hidden unless every nested
    ''' condition holds. Example: with EditMode 2 and RunCounter 2020, month index 3 leaves them
    ''' hidden and index 4 shows them; with RunCounter 2021 any index above 0 shows them, and Label6
    ''' is shown as well.
    ''' </summary>
    Private Sub RefreshPanelVisibility(sender As Object, e As EventArgs)
        Me.GetOptionControl1().Visible = False
        Me.GetButton1().Visible = False
        Me.GetLabel5().Visible = False
        If EditMode = 2 Then
            If Me.GetMonthComboBox().SelectedIndex > 0 Then
                If (DataHelpers.RunCounter = 2020 And Me.GetMonthComboBox().SelectedIndex >= 4) Or DataHelpers.RunCounter >= 2021 Then
                    Me.GetOptionControl1().Visible = True
                    Me.GetButton1().Visible = True
                    Me.GetLabel5().Visible = True
                    Me.GetLabel6().Visible = True
                End If

            End If

        End If

    End Sub

    Private Sub CheckExistingFile(sender As Object, e As EventArgs)
        ' The month index sets both parts of the name prefix: it is padded to two digits, and
        ' months below 4 take RunCounter + 1 as the year part. Example: index 2 with RunCounter
        ' 2020 gives "02" followed by 2021; index 5 gives "05" followed by 2020.
        Dim monthIndex As Integer = PeriodHelpers.ParseMonthCode(Me.GetMonthComboBox().Text.Trim)
        Dim unusedText As String = StringTable.GetString9244()
        unusedText = StringTable.CachedString9999()
        Dim filePattern As String = monthIndex.ToString.PadLeft(2, "0") & IIf(monthIndex < 4, DataHelpers.RunCounter + 1, DataHelpers.RunCounter) & StringTable.CachedText1435() & DataHelpers.CompanyFolder & StringTable.GetString10328()

        Dim reportFileName As String = monthIndex.ToString.PadLeft(2, "0") & IIf(monthIndex < 4, DataHelpers.RunCounter + 1, DataHelpers.RunCounter) & StringTable.CachedText1435() & DataHelpers.CompanyFolder & StringTable.GetString10329() & DateHelper.FormatDate(Date.Now.Date, True).ToString.Replace(StringTable.GetString1125(), StringTable.GetDefaultText()) & StringTable.GetNameSuffix()

        ' Searches only the top level of the company folder; the first match's name replaces the
        ' default dated name. Any error, such as a missing folder, is ignored and leaves the
        ' default name in use.
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(DataHelpers.DataRoot & StringTable.GetString1043() & DataHelpers.PadValue(DataHelpers.CompanyId, 5, "0") & StringTable.CachedText1435() & DataHelpers.CompanyFolder, FileIO.SearchOption.SearchTopLevelOnly, filePattern)

                reportFileName = My.Computer.FileSystem.GetFileInfo(foundFile).Name
                Exit For
            Next
        Catch

        End Try

        Dim canCreate As Boolean = True
        ' Only an existing file triggers the prompt; with no file, the method ends without asking.
        If My.Computer.FileSystem.FileExists(DataHelpers.DataRoot & StringTable.GetString1043() & DataHelpers.PadValue(DataHelpers.CompanyId, 5, "0") & StringTable.CachedText1435() & DataHelpers.CompanyFolder & StringTable.GetString1043() & reportFileName) Then
            canCreate = False
            Dim fileDate As String = StringTable.GetDefaultText()
            Try
                ' Takes the 8 characters that end five characters before the end of the name. For
                ' a 20-character name that is Mid(name, 8, 8), characters 8 to 15. A name of 12
                ' characters or fewer gives a start below 1, which Mid rejects; the exception is
                ' caught and fileDate keeps its default.
                fileDate = Mid(reportFileName, reportFileName.Length - 12, 8)
                If fileDate.Length = 8 Then
                    ' Rebuilds the 8 characters as groups of 2, 2 and 4 joined by the separator
                    ' string, for display in the prompt.
                    fileDate = Mid(fileDate, 1, 2) & StringTable.GetString1125() & Mid(fileDate, 3, 2) & StringTable.GetString1125() & Mid(fileDate, 5, 4)
                End If
            Catch

            End Try

            ' Yes opens the existing file with RunProgram, No sets canCreate to True, and Cancel
            ' or any other answer sets it to False.
            Select Case MsgBox(StringTable.GetString10330() & fileDate & StringTable.GetString10331(), MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    DataHelpers.RunProgram(DataHelpers.DataRoot & StringTable.GetString1043() & DataHelpers.PadValue(DataHelpers.CompanyId, 5, "0") & StringTable.CachedText1435() & DataHelpers.CompanyFolder & StringTable.GetString1043() & reportFileName)
                Case MsgBoxResult.No
                    canCreate = True
                Case Else
                    canCreate = False
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Delegates to OnBackClick with the same sender and arguments.
    ''' </summary>
    Private Sub ForwardToRefresh(sender As Object, e As EventArgs)
        Me.OnBackClick(sender, e)
    End Sub

    ''' <summary>
    ''' Opens AppUtils.CurrentLabel by passing it to Shell after a command prefix, with the window
    ''' maximized and focused. A missing directory shows an information box instead, and any Shell
    ''' error is ignored.
    ''' </summary>
    Private Sub OpenDirectory(sender As Object, e As EventArgs)
        Try
            If My.Computer.FileSystem.DirectoryExists(AppUtils.CurrentLabel) Then
                Shell(StringTable.GetString10332() & AppUtils.CurrentLabel, AppWinStyle.MaximizedFocus)
            Else
                MsgBox(StringTable.GetString10333(), MsgBoxStyle.Information)
            End If
        Catch
        End Try

    End Sub

    Private Sub CopyDirectoryPath(sender As Object, e As EventArgs)
        My.Computer.Clipboard.SetText(AppUtils.CurrentLabel)
    End Sub

    ''' <summary>
    ''' All seven buttons go back to the accent color so that only the selected one is highlighted
    ''' with the header color below.
    ''' </summary>
    Public Sub ShowButtonView(sender As Object, e As EventArgs)
        Me.GetButton10().BackColor = Me._accentColor
        Me.GetButton9().BackColor = Me._accentColor
        Me.GetButton5().BackColor = Me._accentColor
        Me.GetButton4().BackColor = Me._accentColor
        Me.GetButton3().BackColor = Me._accentColor
        Me.GetButton8().BackColor = Me._accentColor
        Me.GetButton7().BackColor = Me._accentColor

        ' Resets each filter combo to its first entry, the index the filter handlers read as no
        ' filter.
        Me.GetComboBox6().SelectedIndex = 0
        Me.GetComboBox4().SelectedIndex = 0
        Me.GetComboBox5().SelectedIndex = 0
        Me.GetComboBox7().SelectedIndex = 0
        Me.GetComboBox8().SelectedIndex = 0
        Me.GetComboBox3().SelectedIndex = 0
        Me.GetComboBox2().SelectedIndex = 0

        ' On the first call the selection defaults to Button10 whatever the sender is. Later calls
        ' use the sender unless it is the reset control, which returns to Button10. The sender is
        ' read late-bound through .Name, so it must be a control that has a Name.
        If IsNothing(Me._selectedButton) = True Then
            Me._selectedButton = Me.GetButton10()
            Me._selectedButton.Name = Me.GetButton10().Name
        Else
            If sender.Name = Me.GetResetControl().Name Then
                Me._selectedButton = Me.GetButton10()
            Else
                Me._selectedButton = sender
            End If
        End If

        Me._selectedButton.BackColor = Me._headerColor
        ' Choosing Button8 also clears the search box and _currentFilter, so no earlier search
        ' carries into that view.
        If Me._selectedButton.Name = Me.GetButton8().Name Then
            Me.GetSearchTextBox().Text = StringTable.GetDefaultText()
            Me._currentFilter = StringTable.GetDefaultText()
        End If

        Me.GetContentPanel().Visible = False
        Me.GetPanel1().Visible = True
        Me.GetPanel1().BringToFront()
        Me.GetPanel2().Visible = True
        Me.GetPanel2().BringToFront()

        ' Columns are cleared before the reload so the next view rebuilds them; a failure here is
        ' ignored so the view switch still goes ahead.
        Try
            Me.GetDataGrid().Columns.Clear()
        Catch

        End Try

        ' SelectButton runs before SaveReport, and ShowButtonContent runs after it, all keyed by
        ' the selected button's name.
        Me.SelectButton(Me._selectedButton.Name)
        SaveReport()
        Me.ShowButtonContent(Me._selectedButton.Name)
        Me.GetDataGrid().Focus()

        Me.GetOptionControl2().Visible = False
        Me.GetOptionControl3().Visible = False

        ' Starts from the default layout, where every filter pair is shown except Label7 and
        ' ComboBox2; the Select Case below hides pairs per button.
        Me.GetLabel11().Visible = True
        Me.GetComboBox6().Visible = True
        Me.GetLabel13().Visible = True
        Me.GetComboBox8().Visible = True
        Me.GetLabel12().Visible = True
        Me.GetComboBox5().Visible = True
        Me.GetLabel10().Visible = True
        Me.GetComboBox4().Visible = True
        Me.GetLabel14().Visible = True
        Me.GetComboBox7().Visible = True
        Me.GetLabel8().Visible = True
        Me.GetComboBox3().Visible = True
        Me.GetLabel7().Visible = False
        Me.GetComboBox2().Visible = False
        Me.GetLabel9().Visible = True
        Me.GetTextBox1().Visible = True

        Dim visibleState As Boolean = False
        ' Button10 and Button9 hide four label/combo pairs. Button8 and Button7 hide six pairs and
        ' show Label7 and ComboBox2, and Button8 also hides Label9 and TextBox1. Any other button
        ' keeps the default layout.
        Select Case Me._selectedButton.Name
            Case Me.GetButton10().Name, Me.GetButton9().Name
                Me.GetLabel11().Visible = visibleState
                Me.GetComboBox6().Visible = visibleState
                Me.GetLabel13().Visible = visibleState
                Me.GetComboBox8().Visible = visibleState
                Me.GetLabel12().Visible = visibleState
                Me.GetComboBox5().Visible = visibleState
                Me.GetLabel10().Visible = visibleState
                Me.GetComboBox4().Visible = visibleState
            Case Me.GetButton8().Name, Me.GetButton7().Name
                Me.GetLabel11().Visible = visibleState
                Me.GetComboBox6().Visible = visibleState
                Me.GetLabel13().Visible = visibleState
                Me.GetComboBox8().Visible = visibleState
                Me.GetLabel12().Visible = visibleState
                Me.GetComboBox5().Visible = visibleState
                Me.GetLabel10().Visible = visibleState
                Me.GetComboBox4().Visible = visibleState
                Me.GetLabel14().Visible = visibleState
                Me.GetComboBox7().Visible = visibleState
                Me.GetLabel8().Visible = visibleState
                Me.GetComboBox3().Visible = visibleState
                Me.GetLabel7().Visible = True
                Me.GetComboBox2().Visible = True
                If Me._selectedButton.Name = Me.GetButton8().Name Then
                    Me.GetLabel9().Visible = visibleState
                    Me.GetTextBox1().Visible = visibleState
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Fills the custom text box from the clicked cell's event data and passes it to ApplyEditText;
    ''' otherBox starts as Nothing and is handed to the helper as well.
    ''' </summary>
    Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
        Dim editBox As TextBox = Me.GetCustomTextbox()
        Dim otherBox As TextBox = Nothing
        DataHelpers.GetSelectedText(e, editBox, otherBox)
        Me.ApplyEditText(editBox)
    End Sub

    Private Sub OnKeyF8(sender As Object, e As KeyEventArgs)
        ' F8 acts only while Button11 is enabled; Handled stops the key from going on to other
        ' handlers.
        If e.KeyCode = Keys.F8 And Me.GetButton11().Enabled = True Then
            e.Handled = True
            Me.ShowDetailWindow(sender, e)
        End If
    End Sub

    Private Sub OnKeyPress(sender As Object, e As KeyPressEventArgs)
        DataHelpers.TextNum(e.KeyChar, Me.GetCustomTextbox())
    End Sub

    ''' <summary>
    ''' Navigation keys send focus back to the grid so that paging and arrow keys move through the
    ''' rows.
    ''' </summary>
    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            Me.GetDataGrid().Focus()
        End If
    End Sub

    Private Sub OnGridRowEnter(sender As Object, e As EventArgs)
        ' The row-count guard is needed because the column index comes from CurrentCell. The cell
        ' text goes into the edit box, and then UpdateGridSelection runs on the same grid.
        If Me.GetDataGrid().Rows.Count >= 1 Then
            Dim grid As DataGridView = Me.GetDataGrid()
            Dim columnIndex As Integer = Me.GetDataGrid().CurrentCell.ColumnIndex
            Dim editBox As TextBox = Me.GetCustomTextbox()
            DataHelpers.GetSelectedText(grid, columnIndex, editBox)
            Me.ApplyEditText(editBox)
            Me.UpdateGridSelection(grid)
        End If
    End Sub

    Private Sub ShowDetailWindow(sender As Object, e As EventArgs)
        ' Owner and source grid are set before Show so the viewer opens with this form's data. An
        ' empty grid opens nothing.
        If Me.GetDataGrid().RowCount > 0 Then
            My.Forms.GridViewerForm.OwnerReport = Me
            My.Forms.GridViewerForm.SourceGrid = Me.GetDataGrid()
            My.Forms.GridViewerForm.Show()
        End If
    End Sub

    Private Sub OnVisibleRefresh(sender As Object, e As EventArgs)
        ' Refreshes only while Panel2 is showing, that is, while a button view is active.
        If Me.GetPanel2().Visible = True Then
            Me.OnBackClick(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' All seven combo filter handlers share one guard. While Panel2 is hidden, the combo text is
    ''' reset and nothing is saved. While _filterText is blank, the handler leaves the current
    ''' fragment and the report unchanged. Errors anywhere in a handler are ignored.
    ''' </summary>
    Private Sub OnDateFilterChanged(sender As Object, e As EventArgs)
        Try
            If Me.GetPanel2().Visible = False Then
                Me.GetComboBox6().Text = StringTable.GetResetText()
                Exit Sub
            ElseIf Me._filterText.Trim = StringTable.GetDefaultText() Then
                Exit Sub
            End If
            ' Index 0 clears the date fragment. Any other entry wraps the combo's text in the
            ' fragment's prefix and closing string.
            If Me.GetComboBox6().SelectedIndex > 0 Then
                Me._dateFilter = StringTable.CachedString5610() & Me.GetComboBox6().Text & StringTable.GetString1059()
            Else
                Me._dateFilter = StringTable.GetDefaultText()
            End If
            Me.SaveReport()
        Catch

        End Try
    End Sub

    Private Sub OnCategoryFilterChanged(sender As Object, e As EventArgs)
        Try
            If Me.GetPanel2().Visible = False Then
                Me.GetComboBox4().Text = StringTable.GetResetText()
                Exit Sub
            ElseIf Me._filterText.Trim = StringTable.GetDefaultText() Then
                Exit Sub
            End If
            If Me.GetComboBox4().SelectedIndex > 0 Then
                ' Keeps the combo text from two characters past the first separator. If the
                ' separator is at index 3, the value starts at index 5; if it is missing, IndexOf
                ' gives -1 and the value starts at index 1.
                Me._categoryFilter = StringTable.GetString10222() & Me.GetComboBox4().Text.Substring(Me.GetComboBox4().Text.IndexOf(StringTable.CachedText1480()) + 2) & StringTable.GetString1059()
            Else
                Me._categoryFilter = StringTable.GetDefaultText()
            End If
            Me.SaveReport()
        Catch

        End Try
    End Sub

    Private Sub OnFlagFilterChanged(sender As Object, e As EventArgs)
        Try
            If Me.GetPanel2().Visible = False Then
                Me.GetComboBox5().Text = StringTable.GetResetText()
                Exit Sub
            ElseIf Me._filterText.Trim = StringTable.GetDefaultText() Then
                Exit Sub
            End If
            If Me.GetComboBox5().SelectedIndex > 0 Then
                ' Index 1 appends 1 to the flag prefix, and every later index appends 0.
                Me._filterTerm3 = StringTable.GetFlagPrefix() & IIf(Me.GetComboBox5().SelectedIndex = 1, 1, 0)
            Else
                Me._filterTerm3 = StringTable.GetDefaultText()
            End If
            Me.SaveReport()
        Catch

        End Try
    End Sub

    Private Sub OnTypeFilterChanged(sender As Object, e As EventArgs)
        Try
            If Me.GetPanel2().Visible = False Then
                Me.GetComboBox7().Text = StringTable.GetResetText()
                Exit Sub
            ElseIf Me._filterText.Trim = StringTable.GetDefaultText() Then
                Exit Sub
            End If
            If Me.GetComboBox7().SelectedIndex > 0 Then
                ' Index 1 picks the first type value and index 2 the second; index 3 and above all
                ' share the third.
                Me._typeFilter = StringTable.GetString10223() & IIf(Me.GetComboBox7().SelectedIndex = 1, StringTable.GetString3807(), IIf(Me.GetComboBox7().SelectedIndex = 2, StringTable.CachedString700(), StringTable.LazyString2010())) & StringTable.GetString1059()
            Else
                Me._typeFilter = StringTable.GetDefaultText()
            End If
            Me.SaveReport()
        Catch

        End Try
    End Sub

    Private Sub OnAmountFilterChanged(sender As Object, e As EventArgs)
        Try
            If Me.GetPanel2().Visible = False Then
                Me.GetComboBox8().Text = StringTable.GetResetText()
                Exit Sub
            ElseIf Me._filterText.Trim = StringTable.GetDefaultText() Then
                Exit Sub
            End If
            If Me.GetComboBox8().SelectedIndex > 0 Then
                ' Val reads the leading number of the combo text and it is rounded to two places,
                ' so text starting 7.126 gives 7.13. Text with no leading number gives 0.
                Me._amountFilter = StringTable.GetString10224() & Math.Round(Val(Me.GetComboBox8().Text), 2)
            Else
                Me._amountFilter = StringTable.GetDefaultText()
            End If
            Me.SaveReport()
        Catch

        End Try
    End Sub

    Private Sub OnRegionFilterChanged(sender As Object, e As EventArgs)
        Try
            If Me.GetPanel2().Visible = False Then
                Me.GetComboBox3().Text = StringTable.GetResetText()
                Exit Sub
            ElseIf Me._filterText.Trim = StringTable.GetDefaultText() Then
                Exit Sub
            End If
            If Me.GetComboBox3().SelectedIndex > 0 Then
                Me._regionFilter = StringTable.GetRegionPrefix() & Me.GetComboBox3().Text & StringTable.GetString1059()
            Else
                Me._regionFilter = StringTable.GetDefaultText()
            End If
            Me.SaveReport()
        Catch

        End Try
    End Sub

    Private Sub OnStatusFilterChanged(sender As Object, e As EventArgs)
        Try
            If Me.GetPanel2().Visible = False Then
                Me.GetComboBox2().Text = StringTable.GetResetText()
                Exit Sub
            ElseIf Me._filterText.Trim = StringTable.GetDefaultText() Then
                Exit Sub
            End If
            If Me.GetComboBox2().SelectedIndex > 0 Then
                ' Index 1 inserts 1 and every later index inserts 0. The fragment is stored in
                ' _companyName, which the other handlers do not use.
                Me._companyName = StringTable.GetString10225() & IIf(Me.GetComboBox2().SelectedIndex = 1, 1, 0) & StringTable.GetDefaultText()
            Else
                Me._companyName = StringTable.GetDefaultText()
            End If

            Me.SaveReport()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Sets _forceReload before calling RefreshReport(1) so the refresh can see the flag.
    ''' </summary>
    Private Sub OnForceReload(sender As Object, e As EventArgs)
        Me._forceReload = True
        Me.RefreshReport(1)
    End Sub

    Private Sub OnCodeFilterChanged(sender As Object, e As EventArgs)
        Try
            ' Unlike the other filter handlers, this one clears its fragment first, so an early
            ' exit leaves the code filter empty rather than keeping the old value.
            Me._codeFilter = StringTable.GetDefaultText()
            If Me.GetCodePanel().Visible = False Then
                Me.GetCodeComboBox().Text = StringTable.GetResetText()
                Exit Sub
            ElseIf Me._filterText.Trim = StringTable.GetDefaultText() Then
                Exit Sub
            End If
            If Me.GetCodeComboBox().SelectedIndex > 0 Then
                ' Index 1 joins the month abbreviation of _selectedCode to two digits of the run
                ' counter. Mid(...,3,2) takes its third and fourth digits: RunCounter 2020 gives
                ' 20, and codes 1 to 3 use RunCounter + 1, which gives 21.
                If Me.GetCodeComboBox().SelectedIndex = 1 Then
                    If Me._selectedCode = 1 Or Me._selectedCode = 2 Or Me._selectedCode = 3 Then
                        Me._codeFilter = StringTable.GetString10334() & PeriodHelpers.MonthAbbreviation(Me._selectedCode) & StringTable.CachedText1480() & Mid(DataHelpers.RunCounter + 1, 3, 2) & StringTable.GetString1059()
                    Else
                        Me._codeFilter = StringTable.GetString10334() & PeriodHelpers.MonthAbbreviation(Me._selectedCode) & StringTable.CachedText1480() & Mid(DataHelpers.RunCounter, 3, 2) & StringTable.GetString1059()
                    End If
                ElseIf Me.GetCodeComboBox().SelectedIndex = 2 Then
                    ' Index 2 uses a different prefix and always takes the digits from RunCounter
                    ' itself, with no adjustment for codes 1 to 3.
                    Me._codeFilter = StringTable.GetString10335() & PeriodHelpers.MonthAbbreviation(Me._selectedCode) & StringTable.CachedText1480() & Mid(DataHelpers.RunCounter, 3, 2) & StringTable.GetString1059()

                Else
                    ' Any later index uses the combo's own text as the code value.
                    Me._codeFilter = StringTable.GetString10334() & Me.GetCodeComboBox().Text & StringTable.GetString1059()
                End If

            Else
                Me._codeFilter = StringTable.GetDefaultText()
            End If
            Me.SaveReport()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Runs the query on the connection string held by ConnectionHolder2. For each row it builds a
    ''' statement from a period formatted from two columns plus a third column's value, and runs it
    ''' on the same connection string.
    ''' </summary>
    Private Sub LoadRecords(query As String)
        Try
            Dim command As New OleDbCommand(query, DataHelpers.ConnectionHolder2.connectionString)
            Dim reader As OleDbDataReader = command.ExecuteReader
            While reader.Read = True
                ' Each row's statement has its own Try, so a failed row is skipped and the
                ' remaining rows are still processed.
                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10336() & PeriodHelpers.FormatPeriod(reader(StringTable.GetStringSlot2312()), reader(StringTable.GetString4831())) & StringTable.GetText3712() & reader(StringTable.GetString10337()), True, True, StringTable.GetDefaultText())
                Catch

                End Try
            End While
            ' CloseReader receives the command and reader with a Nothing connection. Errors while
            ' opening or reading are swallowed by the outer Try.
            Dim connection As OleDbConnection = Nothing
            DataHelpers.CloseReader(command, reader, connection)
        Catch

        End Try
    End Sub
End Class
End Namespace
