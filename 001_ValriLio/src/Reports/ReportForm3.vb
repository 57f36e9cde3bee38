' Lets the user pick which visible columns of a source DataGridView go into a report, then writes
' that report as a Word document, an Excel workbook, a text file or OLE DB table cells. On load,
' one ReportGrid row is built per eligible source column. Ticking a row updates a form-level width
' total and a sequence counter, which keeps the chosen columns within a page limit. Every export
' first rebuilds _selectedRows from the ticked rows. It then reads data either from an
' OleDbDataReader over _commandText or from the rows of _gridView, depending on _dataSourceKind.
' GetColumnName turns a column's position into a column identifier, and that position shifts by
' one when a leading sequence-number column is requested.
Imports Localization
Imports App.Forms

Namespace Reports
Public Class ReportForm3
    ''' <summary>
    ''' Each entry is a five-element Object array copied from one ticked ReportGrid row: checkbox
    ''' value, source column Name, width, sequence number and header text. Every export clears and
    ''' refills it, so it reflects the ticks at the moment the export starts.
    ''' </summary>
    Public _selectedRows As ArrayList = New ArrayList
    ''' <summary>
    ''' The Word application used by ExportToWord and ApplyWordTemplate; both assign a fresh
    ''' instance to it before they touch any document.
    ''' </summary>
    Dim lsapp As Microsoft.Office.Interop.Word.Application = New Microsoft.Office.Interop.Word.ApplicationClass
    Dim ActiveDoc As Microsoft.Office.Interop.Word.Document
    Dim vRng As Microsoft.Office.Interop.Word.Range
    Dim vStel As Microsoft.Office.Interop.Word.Section
    Dim vTable As Microsoft.Office.Interop.Word.Table
    Dim range1 As Microsoft.Office.Interop.Word.Paragraph
    Dim range2 As Microsoft.Office.Interop.Word.Paragraph
    Dim range3 As Microsoft.Office.Interop.Word.Paragraph
    ''' <summary>
    ''' The SQL text run against _dbConnection when _dataSourceKind is PO_ENTRY; each export opens
    ''' its own new reader from it.
    ''' </summary>
    Public _commandText As String = StringTable.DefaultText()
    ''' <summary>
    ''' The source grid. Load reads its columns, and GridSource exports read its rows, so it must be
    ''' assigned before the form is shown.
    ''' </summary>
    Public _gridView As DataGridView
    ''' <summary>
    ''' Chooses the row source for every export: GridSource reads _gridView, and PO_ENTRY runs
    ''' _commandText. For any other value, the exports write headers and titles but no data rows.
    ''' </summary>
    Public _dataSourceKind As Integer = 1
    Public Const GridSource As Integer = 1
    Public Const PO_ENTRY As Integer = 2
    ''' <summary>
    ''' Held as Object and cast to OleDbConnection at each use; ExecuteReader needs it to be open
    ''' whenever _dataSourceKind is PO_ENTRY.
    ''' </summary>
    Public _dbConnection As Object

    Private Sub ReportForm3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ReportGrid.ClearSelection()
    End Sub

    ''' <summary>
    ''' F5 takes the same path as the Print button, and Escape the same path as the Close button;
    ''' the KeyEventArgs is passed through as their EventArgs.
    ''' </summary>
    Private Sub ReportForm3_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Me.PrintButton_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            Me.CloseButton_Click(sender, e)
        End If
    End Sub

    Private Sub ReportForm3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form stays hidden while the column list is filled and scaled, then is centred and
        ' shown.
        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, False)
        For i As Integer = 0 To _gridView.ColumnCount - 1
            ' Two columns are excluded by name, in addition to any column that is not Visible.
            If _gridView.Columns(i).Name <> StringTable.LookupString16998() And _gridView.Columns(i).Name <> StringTable.GetText3667() Then
                If _gridView.Columns(i).Visible = True Then
                    ' Row layout used throughout the class: cell 0 is the tick box (starts empty),
                    ' 1 the source column Name (later used to fetch values), 2 its width (summed
                    ' into the total), 3 the sequence number (starts 0) and 4 the HeaderText (used
                    ' as caption).
                    Me.ReportGrid.Rows.Add(Nothing, _gridView.Columns(i).Name, _gridView.Columns(i).Width, 0, _gridView.Columns(i).HeaderText)
                End If
            End If
        Next
        ScreenScaler.ScaleGridColumns(Me.ReportGrid, -1)
        Me.CenterToScreen()
        Me.Show()
    End Sub

    ''' <summary>
    ''' Next sequence number to hand to a ticked column; it counts up on each tick and down on each
    ''' untick.
    ''' </summary>
    Dim inseq As Integer = 0
    ''' <summary>
    ''' Running sum of the widths of ticked columns, echoed into TabSizeTextBox after every change.
    ''' </summary>
    Dim incalwidth As Integer = 0
    ''' <summary>
    ''' Reacts only to edits in the tick-box column and works on CurrentRow, so it assumes the
    ''' edited cell belongs to the current row.
    ''' </summary>
    Private Sub ReportGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles ReportGrid.CellValueChanged
        Try
            If e.ColumnIndex = 0 And Me.ReportGrid.Rows.Count > 0 Then
                ' The limit is 650 normally and 900 when LastPageCheckBox is ticked, the same box
                ' that makes the Word output landscape. The test is made on the total before
                ' adding, so the last accepted column can overshoot: with a total of 640, ticking
                ' a 100-wide column passes and gives 740.
                If Me.LastPageCheckBox.Checked = False Then
                    If incalwidth <= 650 Then
                        ' A tick stamps the column with the current sequence value and adds its
                        ' width. For example, with inseq at 2, cell 3 becomes 2 and inseq moves to
                        ' 3.
                        If Me.ReportGrid.CurrentRow.Cells(0).Value = True Then
                            Me.ReportGrid.CurrentRow.Cells(3).Value = inseq
                            incalwidth += Me.ReportGrid.CurrentRow.Cells(2).Value
                            inseq += 1
                        Else
                            ' An untick reverses the tick: the width is subtracted, the counter
                            ' steps back, and the column's sequence number is cleared to 0.
                            incalwidth -= Me.ReportGrid.CurrentRow.Cells(2).Value
                            inseq -= 1
                            Me.ReportGrid.CurrentRow.Cells(3).Value = 0
                        End If
                    Else
                        ' The total is already over the limit, so a new tick is withdrawn by
                        ' undoing its width and sequence and clearing the box again.
                        If Me.ReportGrid.CurrentRow.Cells(0).Value = True Then
                            incalwidth -= Me.ReportGrid.CurrentRow.Cells(2).Value
                            inseq -= 1
                            Me.ReportGrid.CurrentRow.Cells(3).Value = 0
                            Me.ReportGrid.CurrentRow.Cells(0).Value = False
                        End If
                    End If
                Else
                    ' Same handling as the portrait branch above, but with the wider 900 limit
                    ' used when LastPageCheckBox is ticked.
                    If incalwidth <= 900 Then
                        If Me.ReportGrid.CurrentRow.Cells(0).Value = True Then
                            Me.ReportGrid.CurrentRow.Cells(3).Value = inseq
                            incalwidth += Me.ReportGrid.CurrentRow.Cells(2).Value
                            inseq += 1
                        Else
                            incalwidth -= Me.ReportGrid.CurrentRow.Cells(2).Value
                            inseq -= 1
                            Me.ReportGrid.CurrentRow.Cells(3).Value = 0
                        End If
                    Else
                        If Me.ReportGrid.CurrentRow.Cells(0).Value = True Then
                            incalwidth -= Me.ReportGrid.CurrentRow.Cells(2).Value
                            inseq -= 1
                            Me.ReportGrid.CurrentRow.Cells(3).Value = 0
                            Me.ReportGrid.CurrentRow.Cells(0).Value = False
                        End If
                    End If

                End If
                ' The warning threshold of 665 does not depend on which limit applied above. A
                ' total of 700 shows the first text whether the limit was 650 or 900.
                If incalwidth >= 665 Then
                    Me.TableSizeLabel.Text = StringTable.LookupString16999()
                Else
                    Me.TableSizeLabel.Text = StringTable.LookupString16972()
                End If
                TabSizeTextBox.Text = incalwidth
            End If
        Catch ex As Exception
            ' Any failure, such as a width cell that will not convert to a number, is reported in
            ' a message box. The counters keep whatever values they had reached at the failing
            ' step.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refuses to export until at least one column is ticked, then runs one export chosen by the
    ''' radio buttons. The Html option runs ExportTextReport.
    ''' </summary>
    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        Dim blnselect As Boolean = False
        ' The scan stops at the first ticked row, since one is enough to allow the export.
        For i As Integer = 0 To Me.ReportGrid.Rows.Count - 1
            If Me.ReportGrid.Rows(i).Cells(0).Value = True Then
                blnselect = True
                Exit For
            End If
        Next
        If blnselect = False Then
            MsgBox(StringTable.LookupString17000(), MsgBoxStyle.Information)
            Me.ReportGrid.Focus()
            Exit Sub
        End If
        ' If none of the three radio buttons is checked, nothing is exported.
        If Me.WordRadio.Checked = True Then
            ExportToWord()
        ElseIf Me.ExcelRadio.Checked = True Then
            ExportToExcel()
        ElseIf Me.HtmlRadio.Checked Then
            ExportTextReport()
        End If
    End Sub

    ''' <summary>
    ''' The total is computed here directly from every row's width. For example, widths of 100, 80
    ''' and 120 give 300 when all are ticked, and unticking all writes 0.
    ''' </summary>
    Private Sub AllSelectCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles AllSelectCheckBox.CheckedChanged
        Dim incalc As Double = 0
        For i As Integer = 0 To Me.ReportGrid.RowCount - 1
            If Me.AllSelectCheckBox.Checked = True Then
                Me.ReportGrid.Rows(i).Cells(0).Value = True
                incalc += Me.ReportGrid.Rows(i).Cells(2).Value
            Else
                Me.ReportGrid.Rows(i).Cells(0).Value = False
            End If
        Next
        Me.TabSizeTextBox.Text = incalc
    End Sub

    ''' <summary>
    ''' Builds a path from ArchiveRoot and the trimmed name in FileNameTextBox. Only when nothing
    ''' exists there does it open a writer on a string-table path, loop over the rows without
    ''' writing, and close it.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Dim strcoldata As String = StringTable.DefaultText()
        Dim strsavefile As String = Me.FileNameTextBox.Text.Trim()
        Dim strfilename As String = DataHelpers.ArchiveRoot & StringTable.GetString1043() & strsavefile
        If My.Computer.FileSystem.FileExists(strfilename) = False Then
            Dim insavefile As System.IO.StreamWriter = New System.IO.StreamWriter(StringTable.LookupString17001())
            For oi As Integer = 0 To Me.ReportGrid.Rows.Count - 1
            Next
            insavefile.Close()
        End If
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal; for example,
    ''' it's becomes it''s. Concatenating with "" turns Nothing into an empty string before Replace
    ''' runs.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return CStr(value & "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Writes the report into cells of a data file in DataFolder through one OLE DB statement per
    ''' cell. Titles go first, then a header row at row 6, then data rows from row 7. Each cell
    ''' address is a GetColumnName identifier followed by the row number. The file is then opened
    ''' with its associated program.
    ''' </summary>
    Public Sub ExportHtmlReport()
        _selectedRows.Clear()
        Dim inindex As Integer = 0
        Dim inRowIndex As Integer = 0
        Dim insno As Integer = 1
        Dim strheader As String = StringTable.DefaultText()
        Dim strcolumn As String = StringTable.DefaultText()
        Dim inrow As Integer = 6
        Dim dbConn As OleDb.OleDbConnection
        For i As Integer = 0 To Me.ReportGrid.Rows.Count - 1
            ' RowIndex of a row's first cell is simply i, so the row is re-read by the same index.
            inRowIndex = Me.ReportGrid.Rows(i).Cells(0).RowIndex
            If Me.ReportGrid.Rows(inRowIndex).Cells(0).Value = True Then
                ' Dim colvalue(4) declares indices 0 to 4, one slot for each of the five
                ' ReportGrid cells.
                Dim colvalue(4) As Object
                _selectedRows.Add(colvalue)
                inindex = _selectedRows.Count - 1
                _selectedRows(inindex)(0) = Me.ReportGrid.Rows(inRowIndex).Cells(0).Value
                _selectedRows(inindex)(1) = Me.ReportGrid.Rows(inRowIndex).Cells(1).Value
                _selectedRows(inindex)(2) = Me.ReportGrid.Rows(inRowIndex).Cells(2).Value
                _selectedRows(inindex)(3) = Me.ReportGrid.Rows(inRowIndex).Cells(3).Value
                _selectedRows(inindex)(4) = Me.ReportGrid.Rows(inRowIndex).Cells(4).Value
            End If
        Next
        ' If the target file is missing, a message is shown and nothing is written.
        If My.Computer.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.LookupString17002()) = False Then
            MsgBox(StringTable.LookupString17003(), MsgBoxStyle.Information)
        Else
            dbConn = New OleDb.OleDbConnection(StringTable.LookupString17004() & DataHelpers.DataFolder & StringTable.LookupString17005())
            ' If the connection cannot be opened, the error is shown and the method exits before
            ' any statement runs.
            Try
                dbConn.Open()
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information)
                Exit Sub
            End Try
            ' All three titles go into the column that GetColumnName(0) also returns; only the
            ' statement fragments around each title differ.
            strcolumn = StringTable.CachedText1436()
            If Me.Title1TextBox.Text <> StringTable.DefaultText() Then
                DataHelpers.ExecuteNonQuery(dbConn, StringTable.LookupString17006() & strcolumn & StringTable.LookupString17007() & strcolumn & StringTable.LookupString17008() & SqlText(Me.Title1TextBox.Text) & StringTable.GetString1059(), True, True, StringTable.DefaultText())
            End If
            If Me.Title2TextBox.Text <> StringTable.DefaultText() Then
                DataHelpers.ExecuteNonQuery(dbConn, StringTable.LookupString17006() & strcolumn & StringTable.LookupString17009() & strcolumn & StringTable.LookupString17010() & SqlText(Me.Title2TextBox.Text) & StringTable.GetString1059(), True, True, StringTable.DefaultText())
            End If
            If Me.Title3TextBox.Text <> StringTable.DefaultText() Then
                DataHelpers.ExecuteNonQuery(dbConn, StringTable.LookupString17006() & strcolumn & StringTable.LookupString17011() & strcolumn & StringTable.LookupString17012() & SqlText(Me.Title3TextBox.Text) & StringTable.GetString1059(), True, True, StringTable.DefaultText())
            End If
            ' With sequence numbering, the numbering column takes the first position and each
            ' selected column shifts right via GetColumnName(c + 1). For example, two columns land
            ' at positions 0 and 1 without numbering, or at 1 and 2 with it.
            If Me.SequenceCheckBox.Checked Then
                DataHelpers.ExecuteNonQuery(dbConn, StringTable.LookupString17013() & inrow & StringTable.LookupString17014() & inrow & StringTable.LookupString17015(), True, True, StringTable.DefaultText())
                ' Positions above 24 get DefaultText from GetColumnName, so their cell addresses
                ' carry only the row number.
                For c As Integer = 0 To _selectedRows.Count - 1
                    strcolumn = Me.GetColumnName(c + 1)
                    DataHelpers.ExecuteNonQuery(dbConn, StringTable.LookupString17006() & strcolumn & inrow & StringTable.GetString4732() & strcolumn & inrow & StringTable.LookupString17016() & SqlText(_selectedRows(c)(1)) & StringTable.GetString1059(), True, True, StringTable.DefaultText())
                Next
            Else
                For c As Integer = 0 To _selectedRows.Count - 1
                    strcolumn = Me.GetColumnName(c)
                    DataHelpers.ExecuteNonQuery(dbConn, StringTable.LookupString17006() & strcolumn & inrow & StringTable.GetString4732() & strcolumn & inrow & StringTable.LookupString17016() & SqlText(_selectedRows(c)(1)) & StringTable.GetString1059(), True, True, StringTable.DefaultText())
                Next
            End If
            ' Data rows start at row 7, directly under the header row 6.
            inrow = 7
            If _dataSourceKind = PO_ENTRY Then
                ' Each reader record becomes one output row; insno supplies the running number,
                ' starting at 1.
                Dim cmdreader As OleDb.OleDbCommand = New OleDb.OleDbCommand(_commandText, CType(_dbConnection, OleDb.OleDbConnection))
                Dim Dr As OleDb.OleDbDataReader = cmdreader.ExecuteReader
                While Dr.Read
                    If Me.SequenceCheckBox.Checked Then
                        DataHelpers.ExecuteNonQuery(dbConn, StringTable.LookupString17013() & inrow & StringTable.LookupString17014() & inrow & StringTable.LookupString17016() & insno & StringTable.GetString1059(), True, True, StringTable.DefaultText())
                        For c As Integer = 0 To _selectedRows.Count - 1
                            strcolumn = Me.GetColumnName(c + 1)
                            Dim strcell As String = StringTable.LookupString17006() & strcolumn & inrow & StringTable.GetString4732() & strcolumn & inrow & StringTable.LookupString17016()
                            ' The field is fetched late-bound by the column's Name through the
                            ' reader's member named in the string table, then quoted with SqlText.
                            DataHelpers.ExecuteNonQuery(dbConn, strcell & SqlText(CallByName(Dr, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(c)(1))) & StringTable.GetString1059(), True, True, StringTable.DefaultText())
                        Next
                        insno += 1
                    Else
                        For c As Integer = 0 To _selectedRows.Count - 1
                            strcolumn = Me.GetColumnName(c)
                            Dim strcell As String = StringTable.LookupString17006() & strcolumn & inrow & StringTable.GetString4732() & strcolumn & inrow & StringTable.LookupString17016()
                            DataHelpers.ExecuteNonQuery(dbConn, strcell & SqlText(CallByName(Dr, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(c)(1))) & StringTable.GetString1059(), True, True, StringTable.DefaultText())
                        Next
                    End If
                    inrow += 1
                End While
            ElseIf _dataSourceKind = GridSource Then
                For r As Integer = 0 To _gridView.RowCount - 1
                    If Me.SequenceCheckBox.Checked Then
                        DataHelpers.ExecuteNonQuery(dbConn, StringTable.LookupString17013() & inrow & StringTable.LookupString17014() & inrow & StringTable.LookupString17016() & insno & StringTable.GetString1059(), True, True, StringTable.DefaultText())
                        For c As Integer = 0 To _selectedRows.Count - 1
                            strcolumn = Me.GetColumnName(c + 1)
                            Dim strcell As String = StringTable.LookupString17006() & strcolumn & inrow & StringTable.GetString4732() & strcolumn & inrow & StringTable.LookupString17016()
                            ' Two late-bound steps: the cell is fetched from the row's Cells by
                            ' column Name, then the cell's value is read through a second named
                            ' member.
                            Dim cell As Object = CallByName(_gridView.Rows(r).Cells, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(c)(1))
                            DataHelpers.ExecuteNonQuery(dbConn, strcell & SqlText(CallByName(cell, StringTable.GetString5886(), CallType.Get)) & StringTable.GetString1059(), True, True, StringTable.DefaultText())
                        Next
                        insno += 1
                    Else
                        For c As Integer = 0 To _selectedRows.Count - 1
                            strcolumn = Me.GetColumnName(c)
                            Dim strcell As String = StringTable.LookupString17006() & strcolumn & inrow & StringTable.GetString4732() & strcolumn & inrow & StringTable.LookupString17016()
                            Dim cell As Object = CallByName(_gridView.Rows(r).Cells, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(c)(1))
                            DataHelpers.ExecuteNonQuery(dbConn, strcell & SqlText(CallByName(cell, StringTable.GetString5886(), CallType.Get)) & StringTable.GetString1059(), True, True, StringTable.DefaultText())
                        Next
                    End If
                    inrow += 1
                Next
            End If
            ' The connection is closed before the file is handed to the shell to open.
            dbConn.Close()
            System.Diagnostics.Process.Start(DataHelpers.DataFolder & StringTable.LookupString17002())
            Me.ReportGrid.ClearSelection()
        End If
    End Sub

    ''' <summary>
    ''' Produces a text report with StreamWriter. Each line is assembled from string-table fragments
    ''' around the form's Name, the non-empty titles, the total width, each column's width and
    ''' header text, and each data value. The result in OutputFolder is then opened with its
    ''' associated program.
    ''' </summary>
    Public Sub ExportTextReport()
        _selectedRows.Clear()
        Dim inindex As Integer = 0
        Dim inRowIndex As Integer = 0
        Dim insno As Integer = 1
        Dim strheader As String = StringTable.DefaultText()
        Dim strcolumn As String = StringTable.DefaultText()
        Dim inrow As Integer = 6

        ' The writer's path comes from the string table, while the file opened at the end is built
        ' from OutputFolder and another string-table name.
        Dim dbReport As New System.IO.StreamWriter(StringTable.LookupString17017())
        dbReport.WriteLine(StringTable.LookupString17018())
        dbReport.WriteLine(StringTable.LookupString17019())
        dbReport.WriteLine(StringTable.LookupString17020() + Me.Name + StringTable.LookupString17021())
        dbReport.WriteLine(StringTable.LookupString17022())
        dbReport.WriteLine(StringTable.GetCachedString7949())
        For j As Integer = 0 To Me.ReportGrid.Rows.Count - 1
            inRowIndex = Me.ReportGrid.Rows(j).Cells(0).RowIndex
            If Me.ReportGrid.Rows(inRowIndex).Cells(0).Value = True Then
                Dim colvalue(4) As Object
                _selectedRows.Add(colvalue)
                inindex = _selectedRows.Count - 1
                _selectedRows(inindex)(0) = Me.ReportGrid.Rows(inRowIndex).Cells(0).Value
                _selectedRows(inindex)(1) = Me.ReportGrid.Rows(inRowIndex).Cells(1).Value
                _selectedRows(inindex)(2) = Me.ReportGrid.Rows(inRowIndex).Cells(2).Value
                _selectedRows(inindex)(3) = Me.ReportGrid.Rows(inRowIndex).Cells(3).Value
                _selectedRows(inindex)(4) = Me.ReportGrid.Rows(inRowIndex).Cells(4).Value
            End If
        Next
        strcolumn = StringTable.CachedText1436()
        If Not Me.Title1TextBox.Text = StringTable.DefaultText() Then
            dbReport.WriteLine(StringTable.LookupString17023() + Me.Title1TextBox.Text + StringTable.LookupString17024())
        End If
        If Not Me.Title2TextBox.Text = StringTable.DefaultText() Then
            dbReport.WriteLine(StringTable.LookupString17023() + Me.Title2TextBox.Text + StringTable.LookupString17024())
        End If
        If Not Me.Title3TextBox.Text = StringTable.DefaultText() Then
            dbReport.WriteLine(StringTable.LookupString17023() + Me.Title3TextBox.Text + StringTable.LookupString17024())
        End If
        ' The current contents of TabSizeTextBox, the ticked-width total, are written into the
        ' report.
        dbReport.WriteLine(StringTable.LookupString17025() + Me.TabSizeTextBox.Text + StringTable.LookupString17026())
        ' Both branches write one header cell per selected column from its width (element 2) and
        ' header text (element 4). The numbered branch writes two leading lines first, and the
        ' other writes a closing line after the cells.
        If Me.SequenceCheckBox.Checked = True Then
            dbReport.WriteLine(StringTable.GetString5837())
            dbReport.WriteLine(StringTable.LookupString17027())
            For lp As Integer = 0 To _selectedRows.Count - 1
                dbReport.Write(StringTable.LookupString17028() & _selectedRows(lp)(2) & StringTable.LookupString17029())
                dbReport.Write(StringTable.LookupString17030())
                dbReport.Write(_selectedRows(lp)(4).ToString)
                dbReport.Write(StringTable.LookupString17031())
                dbReport.WriteLine(StringTable.LookupString17032())
            Next
        Else
            For lp As Integer = 0 To _selectedRows.Count - 1
                dbReport.Write(StringTable.LookupString17028() & _selectedRows(lp)(2) & StringTable.LookupString17029())
                dbReport.Write(StringTable.LookupString17030())
                dbReport.Write(_selectedRows(lp)(4).ToString)
                dbReport.Write(StringTable.LookupString17031())
                dbReport.WriteLine(StringTable.LookupString17032())
            Next
            dbReport.WriteLine(StringTable.GetString5844())
        End If
        inrow = 7
        If _dataSourceKind = PO_ENTRY Then
            Dim cmdreader As OleDb.OleDbCommand = New OleDb.OleDbCommand(_commandText, CType(_dbConnection, OleDb.OleDbConnection))
            Dim Dr As OleDb.OleDbDataReader = cmdreader.ExecuteReader
            ' Each record gets an opening line, an optional running number, one cell per selected
            ' column, and a closing line.
            While Dr.Read
                dbReport.WriteLine(StringTable.GetString5837())
                If Me.SequenceCheckBox.Checked = True Then
                    dbReport.WriteLine(StringTable.LookupString17033() & insno & StringTable.LookupString17032())
                    For lp As Integer = 0 To _selectedRows.Count - 1
                        dbReport.Write(StringTable.LookupString17028() & _selectedRows(lp)(2) & StringTable.LookupString17034())
                        dbReport.Write(StringTable.LookupString17035())
                        dbReport.Write(CallByName(Dr, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(lp)(1)))
                        dbReport.Write(StringTable.LookupString17036())
                        dbReport.WriteLine(StringTable.LookupString17032())
                    Next
                    insno = insno + 1
                Else
                    For lp As Integer = 0 To _selectedRows.Count - 1
                        dbReport.Write(StringTable.LookupString17028() & _selectedRows(lp)(2) & StringTable.LookupString17034())
                        dbReport.Write(StringTable.LookupString17035())
                        dbReport.Write(CallByName(Dr, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(lp)(1)))
                        dbReport.Write(StringTable.LookupString17036())
                        dbReport.WriteLine(StringTable.LookupString17032())
                    Next
                End If
                dbReport.WriteLine(StringTable.GetString5844())
                inrow = inrow + 1
            End While
        ElseIf _dataSourceKind = GridSource Then
            For i As Integer = 0 To _gridView.RowCount - 1
                dbReport.WriteLine(StringTable.GetString5837())
                If Me.SequenceCheckBox.Checked = True Then
                    dbReport.WriteLine(StringTable.LookupString17033() & insno & StringTable.LookupString17032())
                    For lp As Integer = 0 To _selectedRows.Count - 1
                        dbReport.Write(StringTable.LookupString17028() & _selectedRows(lp)(2) & StringTable.LookupString17034())
                        dbReport.Write(StringTable.LookupString17035())
                        ' The same by-name cell lookup as in ExportHtmlReport; the cell's value is
                        ' written as returned by the late-bound call.
                        Dim cell As Object = CallByName(_gridView.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(lp)(1))
                        dbReport.Write(CallByName(cell, StringTable.GetString5886(), CallType.Get))
                        dbReport.Write(StringTable.LookupString17036())
                        dbReport.WriteLine(StringTable.LookupString17032())
                    Next
                    insno = insno + 1
                Else
                    For lp As Integer = 0 To _selectedRows.Count - 1
                        dbReport.Write(StringTable.LookupString17028() & _selectedRows(lp)(2) & StringTable.LookupString17034())
                        dbReport.Write(StringTable.LookupString17035())
                        Dim cell As Object = CallByName(_gridView.Rows(i).Cells, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(lp)(1))
                        dbReport.Write(CallByName(cell, StringTable.GetString5886(), CallType.Get))
                        dbReport.Write(StringTable.LookupString17036())
                        dbReport.WriteLine(StringTable.LookupString17032())
                    Next
                End If
            Next
        End If
        ' Footer text is written, then Close flushes the writer so the file is complete before
        ' Process.Start opens it.
        dbReport.WriteLine(StringTable.LookupString17037())
        dbReport.Write(StringTable.GetCachedString7872())
        dbReport.Write(StringTable.LookupString17038())
        dbReport.Close()
        System.Diagnostics.Process.Start(DataHelpers.OutputFolder & StringTable.LookupString17039())
        Me.ReportGrid.ClearSelection()
    End Sub

    ''' <summary>
    ''' Maps a zero-based output position to a column identifier taken from the string table, for
    ''' positions 0 through 24; any other index returns DefaultText. Both the OLE DB export and the
    ''' Excel export use it, so a given position lands in the same column in both.
    ''' </summary>
    Public Function GetColumnName(ByVal index As Integer) As String
        Dim strname As String = StringTable.DefaultText()
        Select Case index
            Case 0
                strname = StringTable.CachedText1436()
            Case 1
                strname = StringTable.ColumnLetter1()
            Case 2
                strname = StringTable.CachedString700()
            Case 3
                strname = StringTable.LazyString2010()
            Case 4
                strname = StringTable.CachedText1434()
            Case 5
                strname = StringTable.CachedText1208()
            Case 6
                strname = StringTable.ColumnLetter6()
            Case 7
                strname = StringTable.ColumnLetter7()
            Case 8
                strname = StringTable.ColumnLetter8()
            Case 9
                strname = StringTable.ColumnLetter9()
            Case 10
                strname = StringTable.CachedText1209()
            Case 11
                strname = StringTable.GetText3650()
            Case 12
                strname = StringTable.GetString1102()
            Case 13
                strname = StringTable.LazyString2147()
            Case 14
                strname = StringTable.CachedText1210()
            Case 15
                strname = StringTable.GetText3649()
            Case 16
                strname = StringTable.CachedText1438()
            Case 17
                strname = StringTable.CachedText1437()
            Case 18
                strname = StringTable.CachedText1416()
            Case 19
                strname = StringTable.CachedText1211()
            Case 20
                strname = StringTable.CachedText1442()
            Case 21
                strname = StringTable.LazyString2145()
            Case 22
                strname = StringTable.CloseButtonText()
            Case 23
                strname = StringTable.GetString1018()
            Case 24
                strname = StringTable.GetText16398()
        End Select
        Return strname
    End Function

    ''' <summary>
    ''' Builds a Word document with the titles, a header row and one table row per source record.
    ''' The document is built in a hidden Word instance, saved to OutputFolder, and then opened with
    ''' its associated program.
    ''' </summary>
    Public Sub ExportToWord()
        _selectedRows.Clear()
        Dim inindex As Integer = 0
        Dim inRowIndex As Integer = 0
        For i As Integer = 0 To Me.ReportGrid.Rows.Count - 1
            inRowIndex = Me.ReportGrid.Rows(i).Cells(0).RowIndex
            If Me.ReportGrid.Rows(inRowIndex).Cells(0).Value = True Then
                Dim colvalue(4) As Object
                _selectedRows.Add(colvalue)
                inindex = _selectedRows.Count - 1

                _selectedRows(inindex)(0) = Me.ReportGrid.Rows(inRowIndex).Cells(0).Value
                _selectedRows(inindex)(1) = Me.ReportGrid.Rows(inRowIndex).Cells(1).Value
                _selectedRows(inindex)(2) = Me.ReportGrid.Rows(inRowIndex).Cells(2).Value
                _selectedRows(inindex)(3) = Me.ReportGrid.Rows(inRowIndex).Cells(3).Value
                _selectedRows(inindex)(4) = Me.ReportGrid.Rows(inRowIndex).Cells(4).Value
            End If
        Next
        ' Word is started through CreateObject with a ProgID from the string table, replacing the
        ' field's instance, and stays hidden while the document is built.
        lsapp = CType(CreateObject(StringTable.LookupString17040(), StringTable.DefaultText()), Microsoft.Office.Interop.Word.Application)
        ActiveDoc = lsapp.Documents.Add
        lsapp.Visible = False
        ' Each non-empty title becomes its own centred, bold, 16-point paragraph.
        ' InsertParagraphAfter followed by Collapse to the end lets the next Paragraphs.Add start
        ' on a new paragraph.
        If Not Me.Title1TextBox.Text = StringTable.DefaultText() Then
            range1 = ActiveDoc.Content.Paragraphs.Add()
            range1.Range.Text = Me.Title1TextBox.Text
            range1.Range.Font.Size = 16
            range1.Range.Font.Bold = True
            range1.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            range1.Range.InsertParagraphAfter()
            range1.Range.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseEnd)
        End If
        If Not Me.Title2TextBox.Text = StringTable.DefaultText() Then
            range2 = ActiveDoc.Content.Paragraphs.Add()
            range2.Range.Text = Me.Title2TextBox.Text
            range2.Range.Font.Size = 16
            range2.Range.Font.Bold = True
            range2.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            range2.Range.InsertParagraphAfter()
            range2.Range.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseEnd)
        End If
        If Not Me.Title3TextBox.Text = StringTable.DefaultText() Then
            range3 = ActiveDoc.Content.Paragraphs.Add()
            range3.Range.Text = Me.Title3TextBox.Text
            range3.Range.Font.Size = 16
            range3.Range.Font.Bold = True
            range3.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphCenter
            range3.Range.InsertParagraphAfter()
            range3.Range.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseEnd)
        End If
        ' Landscape goes with a ticked LastPageCheckBox, matching the wider 900 width limit
        ' applied in ReportGrid_CellValueChanged.
        If Me.LastPageCheckBox.Checked = True Then
            ActiveDoc.PageSetup.Orientation = Microsoft.Office.Interop.Word.WdOrientation.wdOrientLandscape
        Else
            ActiveDoc.PageSetup.Orientation = Microsoft.Office.Interop.Word.WdOrientation.wdOrientPortrait
        End If
        ' The first table of the active document is filled, and its row 1 receives the headers.
        Dim WT As Microsoft.Office.Interop.Word.Table = lsapp.ActiveDocument.Tables(1)

        WT.Range.Font.Size = 9
        If Me.SequenceCheckBox.Checked = True Then
            ' With numbering, cell 1 holds the numbering caption padded to 10, and the selected
            ' columns move to table columns 2 onwards.
            WT.Cell(1, 1).Range.Text = TextFormatter.PadText(StringTable.Text16115(), 10, " "c)
            WT.Cell(1, 1).Range.Font.Bold = True
            For i As Integer = 0 To _selectedRows.Count - 1
                ' Header text here is the source column Name (element 1), padded by
                ' TextFormatter.PadText to that column's width value (element 2).
                WT.Cell(1, i + 2).Range.Text = TextFormatter.PadText(CStr(_selectedRows(i)(1)), CInt(_selectedRows(i)(2)), " "c)
                WT.Cell(1, i + 2).Range.Font.Bold = True
            Next
        Else
            For c As Integer = 0 To _selectedRows.Count - 1
                WT.Cell(1, c + 1).Range.Text = TextFormatter.PadText(CStr(_selectedRows(c)(1)), CInt(_selectedRows(c)(2)), " "c)
                WT.Cell(1, c + 1).Range.Font.Bold = True
            Next
        End If
        ' Data rows start at table row 2, and incolno numbers them from 1.
        Dim inrowcnt As Integer = 2
        Dim incolno As Integer = 1
        Dim strcellvalue As String = StringTable.DefaultText()
        If _dataSourceKind = PO_ENTRY Then
            Dim cmdreader As OleDb.OleDbCommand = New OleDb.OleDbCommand(_commandText, CType(_dbConnection, OleDb.OleDbConnection))
            Dim Dr As OleDb.OleDbDataReader = cmdreader.ExecuteReader
            While Dr.Read
                ' A row is appended before each record is written, so table row inrowcnt exists
                ' when its cells are set.
                WT.Rows.Add()
                If Me.SequenceCheckBox.Checked = True Then
                    WT.Cell(inrowcnt, 1).Range.Text = incolno
                    WT.Cell(inrowcnt, 1).Range.Font.Bold = False
                    For i As Integer = 0 To _selectedRows.Count - 1
                        strcellvalue = CStr(CallByName(Dr, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(i)(1)))
                        ' Empty values are skipped and their cells stay as added.
                        If Not strcellvalue = StringTable.DefaultText() Then
                            WT.Cell(inrowcnt, i + 2).Range.Font.Size = 8
                            WT.Cell(inrowcnt, i + 2).Range.Text = strcellvalue
                            WT.Cell(inrowcnt, i + 2).Range.Font.Bold = False
                        End If
                    Next
                    incolno = incolno + 1
                Else
                    For i As Integer = 0 To _selectedRows.Count - 1
                        strcellvalue = CStr(CallByName(Dr, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(i)(1)))
                        If Not strcellvalue = StringTable.DefaultText() Then
                            WT.Cell(inrowcnt, i + 1).Range.Font.Size = 8
                            WT.Cell(inrowcnt, i + 1).Range.Text = strcellvalue
                            WT.Cell(inrowcnt, i + 1).Range.Font.Bold = False
                        End If
                    Next
                End If
                inrowcnt = inrowcnt + 1
            End While
        ElseIf _dataSourceKind = GridSource Then
            For j As Integer = 0 To _gridView.RowCount - 1
                WT.Rows.Add()
                If Me.SequenceCheckBox.Checked = True Then
                    WT.Cell(inrowcnt, 1).Range.Text = incolno
                    WT.Cell(inrowcnt, 1).Range.Font.Bold = False
                    For i As Integer = 0 To _selectedRows.Count - 1
                        Dim cell As Object = CallByName(_gridView.Rows(j).Cells, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(i)(1))
                        strcellvalue = CallByName(cell, StringTable.GetString5886(), CallType.Get).ToString
                        If Not strcellvalue = StringTable.DefaultText() Then
                            WT.Cell(inrowcnt, i + 2).Range.Font.Size = 8
                            WT.Cell(inrowcnt, i + 2).Range.Text = strcellvalue
                            WT.Cell(inrowcnt, i + 2).Range.Font.Bold = False
                        End If
                    Next
                    incolno = incolno + 1
                Else
                    For i As Integer = 0 To _selectedRows.Count - 1
                        Dim cell As Object = CallByName(_gridView.Rows(j).Cells, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(i)(1))
                        strcellvalue = CallByName(cell, StringTable.GetString5886(), CallType.Get).ToString
                        If Not strcellvalue = StringTable.DefaultText() Then
                            WT.Cell(inrowcnt, i + 1).Range.Font.Size = 8
                            WT.Cell(inrowcnt, i + 1).Range.Text = strcellvalue
                            WT.Cell(inrowcnt, i + 1).Range.Font.Bold = False
                        End If
                    Next
                End If
                inrowcnt = inrowcnt + 1
            Next
        End If
        WT = Nothing

        ' The document is saved to OutputFolder, closed and Word quit before the saved file is
        ' opened through the shell.
        ActiveDoc.SaveAs(DataHelpers.OutputFolder & StringTable.LookupString17041())

        ActiveDoc.Close()
        lsapp.Quit()
        System.Diagnostics.Process.Start(DataHelpers.OutputFolder & StringTable.LookupString17041())

        Me.ReportGrid.ClearSelection()
    End Sub

    Private Sub MiniButton_Click(sender As Object, e As EventArgs) Handles MiniButton.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub WordButton_Click(sender As Object, e As EventArgs) Handles WordButton.Click
        ' The text report is written and its writer closed before ApplyWordTemplate opens a file
        ' from OutputFolder in Word.
        ExportTextReport()
        ApplyWordTemplate()
    End Sub

    ''' <summary>
    ''' Opens a file from OutputFolder in a visible Word instance, sets the whole document to
    ''' 10-point text, and saves it to SaveFolder under a name that includes DataHelpers.FileNumber.
    ''' Word is left open. Any error is shown in a message box, and the function returns 0 in every
    ''' case.
    ''' </summary>
    Public Function ApplyWordTemplate() As Object
        Dim fldname As String
        Dim inrowwidth As Integer = 0
        Dim instart As Integer = 0
        Try
            fldname = DataHelpers.OutputFolder & StringTable.LookupString17042()
            lsapp = New Microsoft.Office.Interop.Word.ApplicationClass
            ActiveDoc = lsapp.Documents.Open(fldname)
            lsapp.Visible = True
            lsapp.ActiveDocument.Range.Font.Size = 10
            ActiveDoc.SaveAs(DataHelpers.SaveFolder & StringTable.LookupString17043() & DataHelpers.FileNumber & StringTable.LookupString17044())
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Fills a copy of an Excel template in place with titles, a header row and data rows, saves
    ''' it, and opens it. Every stage has its own Try block with an empty Catch, so a failure in one
    ''' stage does not stop the later ones.
    ''' </summary>
    Public Sub ExportToExcel()
        Dim introwindex As Integer = 5
        Dim strexcelfile As String = StringTable.DefaultText()
        Dim strBlankfile As String = StringTable.DefaultText()
        Dim Extmp As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim wb As Microsoft.Office.Interop.Excel.Workbooks = Nothing
        Dim objSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim objBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim strWorkSheet As String = StringTable.DefaultText()
        _selectedRows.Clear()
        Dim inindex As Integer = 0
        Dim inRowIndex As Integer = 0
        Dim incolumn As Integer = 1
        Dim strname As String = StringTable.DefaultText()
        Dim strCaption As String = StringTable.DefaultText()
        Dim innxtRow As Integer = 6
        For i As Integer = 0 To Me.ReportGrid.Rows.Count - 1
            inRowIndex = Me.ReportGrid.Rows(i).Cells(0).RowIndex
            If Me.ReportGrid.Rows(inRowIndex).Cells(0).Value = True Then
                Dim colvalue(4) As Object
                _selectedRows.Add(colvalue)
                inindex = _selectedRows.Count - 1
                _selectedRows(inindex)(0) = Me.ReportGrid.Rows(inRowIndex).Cells(0).Value
                _selectedRows(inindex)(1) = Me.ReportGrid.Rows(inRowIndex).Cells(1).Value
                _selectedRows(inindex)(2) = Me.ReportGrid.Rows(inRowIndex).Cells(2).Value
                _selectedRows(inindex)(3) = Me.ReportGrid.Rows(inRowIndex).Cells(3).Value
                _selectedRows(inindex)(4) = Me.ReportGrid.Rows(inRowIndex).Cells(4).Value
            End If
        Next
        Try
            strexcelfile = StringTable.LookupString17045()
            ' The template must exist in DataFolder; if it does not, the message shows the full
            ' expected path and the export stops.
            If My.Computer.FileSystem.FileExists(DataHelpers.DataFolder & StringTable.GetString1043() & strexcelfile) = False Then
                MsgBox(StringTable.MissingTemplateMessage() & DataHelpers.DataFolder & StringTable.GetString1043() & strexcelfile, MsgBoxStyle.Information)
                Exit Sub
            End If
            strBlankfile = DataHelpers.OutputFolder & StringTable.LookupString17002()
            ' If an output file already exists, Yes replaces it with a fresh copy of the template,
            ' and No keeps it, so the old workbook is opened and overwritten in place.
            If My.Computer.FileSystem.FileExists(strBlankfile) = True Then
                If MsgBox(StringTable.LookupString17046(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    My.Computer.FileSystem.DeleteFile(strBlankfile)
                    My.Computer.FileSystem.CopyFile(DataHelpers.DataFolder & StringTable.GetString1043() & strexcelfile, strBlankfile)
                End If
            Else
                My.Computer.FileSystem.CopyFile(DataHelpers.DataFolder & StringTable.GetString1043() & strexcelfile, strBlankfile)
            End If
            Try
                ' A failure to start Excel or open the workbook is shown but does not end the
                ' method.
                Extmp = New Microsoft.Office.Interop.Excel.ApplicationClass
                wb = Extmp.Workbooks
                objBook = wb.Open(strBlankfile)
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information)
            End Try
        Catch ex As Exception
        End Try
        Try
            strWorkSheet = StringTable.LookupString17047()
            ' The worksheet is looked up by a name from the string table. Turning
            ' CheckCompatibility off stops Excel's compatibility checker from running when the
            ' workbook is saved.
            objSheet = objBook.Worksheets(strWorkSheet)
            objBook.CheckCompatibility = False
        Catch ex As Exception
        End Try
        Try
            introwindex = 2
            ' Titles go into rows 2 to 4 of the GetColumnName(0) column and are written even when
            ' empty, which clears old titles in a reused file.
            CallByName(objSheet.Cells(introwindex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, Me.Title1TextBox.Text)
            introwindex = 3
            CallByName(objSheet.Cells(introwindex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, Me.Title2TextBox.Text)
            introwindex = 4
            CallByName(objSheet.Cells(introwindex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, Me.Title3TextBox.Text)
        Catch ex As Exception
        End Try
        Try
            Try
                ' Rows 7 to 50 and columns 1 to 26 are blanked, so old data in that block of a
                ' reused workbook is removed; cells outside it are left untouched.
                For i As Integer = 7 To 50
                    For k As Integer = 1 To 26
                        CallByName(objSheet.Cells(i, k), StringTable.CellValueProperty(), CallType.Let, StringTable.DefaultText())
                    Next
                Next
            Catch ex As Exception
            End Try
            Try
                ' Header row 6 takes the optional numbering caption in the first column, then each
                ' column's header text (element 4) in its mapped column.
                introwindex = 6
                If Me.SequenceCheckBox.Checked = True Then
                    CallByName(objSheet.Cells(introwindex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.LookupString17048())
                End If
                For c As Integer = 0 To _selectedRows.Count - 1
                    ' IIf evaluates both GetColumnName calls and returns one of them. With
                    ' numbering, column 0 lands at position 1, column 1 at position 2, and so on.
                    strCaption = IIf(Me.SequenceCheckBox.Checked = True, GetColumnName(c + 1), GetColumnName(c))
                    CallByName(objSheet.Cells(introwindex, strCaption), StringTable.CellValueProperty(), CallType.Let, _selectedRows(c)(4))
                Next
                ' strCaption still holds the last column written, so the range from the first
                ' column to that column is shaded light grey and made bold.
                objSheet.Range(StringTable.CachedText1436() & introwindex, strCaption & introwindex).Interior.Color = Color.LightGray
                objSheet.Range(StringTable.CachedText1436() & introwindex, strCaption & introwindex).Font.Bold = True
            Catch ex As Exception
            End Try
            ' Data starts at row 7, and incolumn supplies the running number from 1.
            introwindex = 7
            If _dataSourceKind = PO_ENTRY Then
                Try
                    Dim oCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(_commandText, CType(_dbConnection, OleDb.OleDbConnection))
                    Dim objReader As OleDb.OleDbDataReader = oCmd.ExecuteReader()
                    While objReader.Read
                        ' An error inside a record is swallowed, but the row and the number still
                        ' advance, so that row is left partly or wholly blank.
                        Try
                            If Me.SequenceCheckBox.Checked = True Then
                                CallByName(objSheet.Cells(introwindex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, incolumn)
                            End If
                            For k As Integer = 0 To _selectedRows.Count - 1
                                strCaption = IIf(Me.SequenceCheckBox.Checked = True, GetColumnName(k + 1), GetColumnName(k))
                                CallByName(objSheet.Cells(introwindex, strCaption), StringTable.CellValueProperty(), CallType.Let, CallByName(objReader, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(k)(1)))
                            Next
                        Catch ex As Exception
                        End Try
                        incolumn = incolumn + 1
                        introwindex = introwindex + 1
                    End While
                    ' After the loop, the reader and command are passed to
                    ' DataHelpers.CloseReader.
                    DataHelpers.CloseReader(oCmd, objReader, Nothing)
                Catch ex As Exception
                End Try
            ElseIf _dataSourceKind = GridSource Then
                Try
                    For r As Integer = 0 To _gridView.RowCount - 1
                        Try
                            If Me.SequenceCheckBox.Checked = True Then
                                CallByName(objSheet.Cells(introwindex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, incolumn)
                            End If
                            For c As Integer = 0 To _selectedRows.Count - 1
                                strCaption = IIf(Me.SequenceCheckBox.Checked = True, GetColumnName(c + 1), GetColumnName(c))
                                Dim cell As Object = CallByName(_gridView.Rows(r).Cells, StringTable.GetStringSlot2363(), CallType.Get, _selectedRows(c)(1))
                                CallByName(objSheet.Cells(introwindex, strCaption), StringTable.CellValueProperty(), CallType.Let, CallByName(cell, StringTable.GetString5886(), CallType.Get))
                            Next
                        Catch ex As Exception
                        End Try
                        introwindex = introwindex + 1
                        incolumn = incolumn + 1
                    Next
                Catch ex As Exception
                End Try
                ' Row heights and column widths are fitted only after a GridSource export.
                objSheet.Rows.AutoFit()
                objSheet.Columns.AutoFit()
            End If
            ' If the workbook was opened, it is saved and then closed with SaveChanges False,
            ' since Save has already run.
            If IsNothing(objBook) = False Then
                objBook.Save()
                objBook.Close(False)
                wb.Close()
            End If
            If IsNothing(Extmp) = False Then
                Extmp.Quit()
            End If
            Try
                ' Processes with a string-table name are killed when the current minute is less
                ' than their start minute; only the Minute fields are compared, so the hour and
                ' date play no part.
                Dim aProcesses(1) As Process
                aProcesses = Process.GetProcessesByName(StringTable.LookupString17049())
                For Each aProcess As Process In aProcesses
                    If Date.Now.Minute < aProcess.StartTime.Minute Then
                        aProcess.Kill()
                    End If
                Next
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
        ' The workbook path is handed to DataHelpers.RunProgram whatever happened in the stages
        ' above.
        DataHelpers.RunProgram(strBlankfile)
        Me.ReportGrid.ClearSelection()
    End Sub

End Class
End Namespace
