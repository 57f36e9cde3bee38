' Lets the user choose which columns of a supplied DataGridView to export, in what order, at what
' width and under what caption, then writes the chosen columns and rows into an Excel workbook
' opened from a template. Load fills ColumnGrid with one settings row per source column, plus a
' leading row for the row-header column when the source shows custom row headers. Layouts can be
' saved to fixed-width text files in ReportFolder and loaded back from them. LoadRecToPreview
' builds both the saved lines and the print-ordered column records that ExportToExcel reads.
' ParentForm must be assigned before the form is shown, because Load disables it and FormClosing
' enables it again.
Imports System.IO
Imports Localization

Namespace App.Forms
Public Class PrintSetupForm
    ''' <summary>
    ''' Grid whose columns are listed for selection and whose rows are exported; callers assign it
    ''' before the form loads.
    ''' </summary>
    Public SourceGrid As New DataGridView
    Public ReportFolder As String
    ''' <summary>
    ''' Shadows the inherited property; Load and FormClosing both dereference it, so it has to be
    ''' set before Show.
    ''' </summary>
    Public Shadows ParentForm As System.Windows.Forms.Form = Nothing
    ''' <summary>
    ''' 1 when the source's first column is a link column and _useCheckColumn is set; ColumnGrid row
    ''' 0 is then hidden and the settings loops start at index 1 instead of 0.
    ''' </summary>
    Dim FirstRow As Integer = 0
    ''' <summary>
    ''' True when a row for the source row-header column precedes the real columns, so ColumnGrid
    ''' row k maps to SourceGrid column k-1 for the rows after it.
    ''' </summary>
    Dim RecNo As Boolean = False
    ''' <summary>
    ''' Shared loop counter; because it is a field, every method that loops with it overwrites the
    ''' value left by another.
    ''' </summary>
    Dim LoopIndex As Integer
    ''' <summary>
    ''' Suppression flag: while true, CellValueChanged skips RenumberRows. Bulk updates (Load,
    ''' select-all, loading a saved layout) set it so they don't renumber once per cell. It starts
    ''' true so the rows Load adds are left alone.
    ''' </summary>
    Dim IfCaptionVisible As Boolean = True
    Public _useCheckColumn As Boolean = True

    Private Sub PrintSetupForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ParentForm.Enabled = True
    End Sub

    ''' <summary>
    ''' F2 to F5 act as shortcuts for the buttons, and Escape or F6 close the form.
    ''' </summary>
    Private Sub PrintSetupForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 : EntryButton_Click(sender, e)
            Case Keys.F3 : SaveFormatButton_Click(sender, e)
            Case Keys.F4 : GridButton_Click(sender, e)
            Case Keys.F5 : OkButton_Click(sender, e)
            Case Keys.Escape, Keys.F6 : e.Handled = True : Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Seeds one settings row per source column with name, width, selection, print index and
    ''' caption, then moves or hides the link-column row so that index 0 stays out of the print
    ''' order.
    ''' </summary>
    Private Sub PrintSetupForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ParentForm.Enabled = False
        Dim RowIndex As Integer = 0
        ReportFolder = DataHelpers.AppDataPath & "ReportFormat"
        If SourceGrid.EnableHeadersVisualStyles = False And SourceGrid.RowHeadersVisible = True Then
            ColumnGrid.Rows.Add()
            ColumnGrid.Item("ColNm", RowIndex).Value = SourceGrid.TopLeftHeaderCell.Value
            ' Width is stored in tenths of pixels, rounded up: a 45-pixel header cell gives 5.
            ColumnGrid.Item("ColWdth", RowIndex).Value = Math.Ceiling(SourceGrid.TopLeftHeaderCell.Size.Width / 10)
            ColumnGrid.Item("ColSel", RowIndex).Value = True
            ColumnGrid.Item("ColPrnInd", RowIndex).Value = 1
            ColumnGrid.Item("ColHead", RowIndex).Value = SourceGrid.TopLeftHeaderCell.Value
            ColumnGrid.Item("ColSel", RowIndex).ReadOnly = True
            ColumnGrid.Item("ColPrnInd", RowIndex).ReadOnly = True
            RecNo = True
            RowIndex = RowIndex + 1
        End If
        FirstRow = 0
        ' A leading link column counts only when _useCheckColumn is set; that column's row is
        ' hidden further down.
        If SourceGrid.Columns.Count > 0 Then
            If UCase(SourceGrid.Columns(0).GetType.Name) = "DATAGRIDVIEWLINKCOLUMN" And _useCheckColumn = True Then FirstRow = 1
        End If
        For i As Integer = 0 To SourceGrid.Columns.Count - 1
            ColumnGrid.Rows.Add()
            ColumnGrid.Item("ColNm", RowIndex).Value = SourceGrid.Columns(i).HeaderText.Replace("?", StringTable.GetString1155())
            ' Left-aligned columns get pixel width divided by ten, rounded up (100 gives 10, 101
            ' gives 11); any other alignment gets a fixed 11.
            ColumnGrid.Item("ColWdth", RowIndex).Value = IIf(SourceGrid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft, Math.Ceiling(SourceGrid.Columns(i).Width / 10), 11)
            ' Only source columns 0 through 12 start selected; the rest start unchecked.
            If i <= 12 Then
                ColumnGrid.Item("ColSel", RowIndex).Value = True
            End If
            ' Seeds print indices in grid order. With FirstRow 0 and no row-header row, column i
            ' gets i+1 (1, 2, 3 …). With FirstRow 1 and no row-header row, column 0 gets 0 and
            ' column i gets i.
            ColumnGrid.Item("ColPrnInd", RowIndex).Value = IIf((FirstRow = 1), IIf(i = 0, RowIndex + i, RowIndex), IIf(i = 0, RowIndex + i + 1, RowIndex + 1))
            ColumnGrid.Item("ColHead", RowIndex).Value = ColumnGrid.Item("ColNm", RowIndex).Value
            ' Hidden source columns keep their settings row so that row positions stay aligned
            ' with column positions, but the row is hidden and unselected.
            If SourceGrid.Columns(i).Visible = False Then
                ColumnGrid.Rows(RowIndex).Visible = False
                ColumnGrid.Item("ColSel", RowIndex).Value = False
            End If
            RowIndex = RowIndex + 1
        Next
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        ScreenScaler.ScaleGridColumns(ColumnGrid, -1)
        ' FillCombo needs ReportFolder, which is set above.
        FillCombo()
        If SourceGrid.Columns.Count > 0 Then
            If UCase(SourceGrid.Columns(0).GetType.Name) = "DATAGRIDVIEWLINKCOLUMN" And _useCheckColumn = True Then
                ' Index 0 keeps this row out of the print order. The row-number row is placed
                ' after it, at FirstRow, where the other loops expect it.
                If RecNo = True Then
                    Dim LinkRow As DataGridViewRow = ColumnGrid.Rows(1)
                    ColumnGrid.Rows.RemoveAt(1)
                    ColumnGrid.Rows.Insert(0, LinkRow)
                End If
                ' Print index 0 is never searched for by LoadRecToPreview, whose search starts at
                ' 1.
                ColumnGrid.Rows(0).Visible = False
                ColumnGrid.Rows(0).Cells("ColPrnInd").Value = 0
            End If
        End If
        If FileListCombo.Items.Count > 0 Then
            ' Index 0 is the empty entry that FillCombo adds first; setting it raises
            ' SelectedIndexChanged.
            FileListCombo.SelectedIndex = 0
        End If
        ' Suppression ends only after setup, so later user edits do renumber.
        IfCaptionVisible = False
        ColumnGrid.Focus()
    End Sub

    ''' <summary>
    ''' A height of 0 means the current height is kept.
    ''' </summary>
    Private Sub SetBounds(ByVal Top As Integer, Optional ByVal Height As Integer = 0)
        Me.Top = Top
        If Height <> 0 Then
            Me.Height = Height
        End If
    End Sub

    ''' <summary>
    ''' Ensures the folder exists, then replaces the named file with Content. A blank FileName only
    ''' ensures the folder. Errors are shown in a message box and not rethrown.
    ''' </summary>
    Public Sub WriteTextFile(ByVal Path As String, ByVal FileName As String, Optional ByVal Content As String = "")
        Try
            If Not My.Computer.FileSystem.DirectoryExists(Path) Then
                My.Computer.FileSystem.CreateDirectory(Path)
            End If
            If FileName.Trim <> String.Empty Then
                Dim FnPath As String = Path & StringTable.GetString1043() & FileName
                If My.Computer.FileSystem.FileExists(FnPath) Then
                    My.Computer.FileSystem.DeleteFile(FnPath, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                End If
                File.WriteAllText(FnPath, Content)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Dim RecToPreview As Object() = Nothing
        ' Content (the save-file lines) is not needed here; only the ordered records are passed
        ' on.
        Dim Content As String() = LoadRecToPreview(RecToPreview)
        ' RecToPreview stays Nothing when no selected row has a matching print index.
        If IsNothing(RecToPreview) = False Then
            ' FirstRow 1 is passed as IfImg, so source rows whose column 0 value is False are left
            ' out of the export.
            ExportToExcel(SourceGrid, RecToPreview, Header1TextBox.Text, Header2TextBox.Text, Header3TextBox.Text, IIf(FirstRow = 0, False, True), IIf(RecNo = True, True, False))
        Else
            MsgBox(StringTable.NothingSelectedMessage(), MsgBoxStyle.Information)
            ColumnGrid.Focus()
        End If
    End Sub

    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The saved file holds one line per settings row followed by three header lines and a closing
    ''' "0". Each row line is fixed-width: characters 1–25 name, 26–27 selected flag, 28–29 width,
    ''' 30–32 print index, 33–62 caption.
    ''' </summary>
    Private Sub FileListCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileListCombo.SelectedIndexChanged
        If My.Computer.FileSystem.FileExists(ReportFolder & StringTable.GetString1043() & FileListCombo.Text) Then
            Dim fstr As String() = File.ReadAllLines(ReportFolder & StringTable.GetString1043() & FileListCombo.Text)
            IfCaptionVisible = True
            Try
                Dim i As Integer
                ' The last row line sits five lines from the end: a 14-line file holds rows 0 to
                ' 9.
                Dim RowsCount As Integer = fstr.Length - 5
                If fstr.Length = ColumnGrid.RowCount + 4 Then
                    RowsCount = fstr.Length - 5
                End If
                For i = FirstRow To RowsCount
                    ' The row-header row is filled and i advanced within the same pass, so that
                    ' iteration fills two rows.
                    If RecNo = True And i = FirstRow Then
                        ColumnGrid.Item("ColSel", i).Value = IIf(Val(Mid(fstr(i), 26, 2)) = 1, True, False)
                        ColumnGrid.Item("ColWdth", i).Value = Mid(fstr(i), 28, 2)
                        ColumnGrid.Item("ColPrnInd", i).Value = Mid(fstr(i), 30, 3)
                        ColumnGrid.Item("ColHead", i).Value = Mid(fstr(i), 33, 30)
                        i = i + 1
                    End If
                    ' Lines beyond the current grid's rows are ignored, for example in a file
                    ' saved from a grid with more columns.
                    If i <= ColumnGrid.Rows.Count - 1 Then
                        Try
                            ' Setting the selection flag raises CellValueChanged, which zeroes the
                            ' print index of unchecked rows. The index read from the file is
                            ' assigned afterwards.
                            ColumnGrid.Item("ColSel", i).Value = IIf(Val(Mid(fstr(i), 26, 2)) = 1, True, False)
                            ColumnGrid.Item("ColWdth", i).Value = Mid(fstr(i), 28, 2)
                            ColumnGrid.Item("ColPrnInd", i).Value = Mid(fstr(i), 30, 3)
                            ColumnGrid.Item("ColHead", i).Value = Mid(fstr(i), 33, 30)
                        Catch ex As Exception
                            MsgBox(Err.Description, MsgBoxStyle.Critical)
                        End Try
                    End If
                Next
                IfCaptionVisible = False
                ' Header lines are read by position from the end, matching the order in which
                ' LoadRecToPreview appends them.
                Header1TextBox.Text = fstr(fstr.Length - 4)
                Header2TextBox.Text = fstr(fstr.Length - 3)
                Header3TextBox.Text = fstr(fstr.Length - 2)
                FileNameTextBox.Text = FileListCombo.Text
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Checking numbers every visible row consecutively from 1 in grid order, so hidden rows keep
    ''' their old index. Unchecking only clears column 0, and CellValueChanged then zeroes each
    ''' print index.
    ''' </summary>
    Private Sub SelectAllCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllCheckBox.CheckedChanged
        Dim index As Integer = 1
        For LoopIndex = 0 To ColumnGrid.Rows.Count - 1
            If SelectAllCheckBox.Checked = True Then
                If ColumnGrid.Rows(LoopIndex).Visible = True Then
                    IfCaptionVisible = True
                    ColumnGrid.Item(0, LoopIndex).Value = True
                    ColumnGrid.Item("ColPrnInd", LoopIndex).Value = index
                    index = index + 1
                End If
            Else
                ColumnGrid.Item(0, LoopIndex).Value = False
            End If
        Next
        IfCaptionVisible = False
    End Sub

    ''' <summary>
    ''' Lists the files in ReportFolder after an empty first entry, skipping .xlsx files. The folder
    ''' is created when it is missing and ReportFolder is set.
    ''' </summary>
    Private Sub FillCombo()
        FileListCombo.Items.Clear()
        If My.Computer.FileSystem.DirectoryExists(ReportFolder) Then
            ' Holds the file count as a string; the For bound below converts it back to a number.
            Dim totfil As String = My.Computer.FileSystem.GetFiles(ReportFolder).Count
            FileListCombo.Items.Add(String.Empty)
            For LoopIndex = 0 To totfil - 1
                Dim tfile As String = My.Computer.FileSystem.GetFiles(ReportFolder).Item(LoopIndex)
                If My.Computer.FileSystem.GetFileInfo(tfile).Extension <> ".xlsx" Then
                    ' Mid is 1-based and LastIndexOf is 0-based, so the +2 starts the text just
                    ' past the last occurrence of the separator string, leaving only the file
                    ' name.
                    tfile = Mid(tfile, tfile.LastIndexOf(StringTable.GetString1043()) + 2, tfile.Length - tfile.LastIndexOf(StringTable.GetString1043()))
                    FileListCombo.Items.Add(tfile)
                End If
            Next
        ElseIf Not My.Computer.FileSystem.DirectoryExists(ReportFolder) Then
            If Not IsNothing(ReportFolder) Then
                My.Computer.FileSystem.CreateDirectory(ReportFolder)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Val turns typed text into a number, so non-numeric input becomes 0.
    ''' </summary>
    Private Sub ColumnGrid_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ColumnGrid.CellEndEdit
        If ColumnGrid.Columns("ColPrnInd").Index = ColumnGrid.CurrentCell.ColumnIndex Or ColumnGrid.Columns("ColWdth").Index = ColumnGrid.CurrentCell.ColumnIndex Then

            If ColumnGrid.Columns("ColPrnInd").Index = ColumnGrid.CurrentCell.ColumnIndex Then
                ColumnGrid.Item("ColPrnInd", ColumnGrid.CurrentRow.Index).Value = Val(ColumnGrid.Item("ColPrnInd", ColumnGrid.CurrentRow.Index).Value)

                ' Counts rows holding the same print index, the edited row included. A duplicate
                ' resets the edited cell to 0, and CellValueChanged then moves a checked row to
                ' the end of the order. Example: with rows at 1, 2, 3, entering 2 on the third row
                ' gives a count of 2; the row is set to 0 and renumbered to 3.
                Dim n%, i%
                Dim TemColPrnIndex As Double = ColumnGrid.Item("ColPrnInd", ColumnGrid.CurrentRow.Index).Value
                i = 0
                For n = 0 To ColumnGrid.Rows.Count - 1
                    If TemColPrnIndex = ColumnGrid.Item(ColumnGrid.CurrentCell.ColumnIndex, n).Value Then
                        i = i + 1
                    End If
                Next

                If i > 1 Then
                    ColumnGrid.Item(ColumnGrid.CurrentCell.ColumnIndex, ColumnGrid.CurrentRow.Index).Value = 0
                End If
            End If

            If ColumnGrid.Columns("ColWdth").Index = ColumnGrid.CurrentCell.ColumnIndex Then
                ColumnGrid.Item("ColWdth", ColumnGrid.CurrentRow.Index).Value = Val(ColumnGrid.Item("ColWdth", ColumnGrid.CurrentRow.Index).Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' While not suppressed, a row whose print index falls to 0 is renumbered. Then every row from
    ''' FirstRow onward whose column 0 is not True gets print index 0, so unchecked rows never keep
    ''' an order position.
    ''' </summary>
    Private Sub ColumnGrid_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ColumnGrid.CellValueChanged
        If IfCaptionVisible = False Then
            If Val(ColumnGrid.Item("ColPrnInd", e.RowIndex).Value) = 0 Then
                RenumberRows()
            End If
        End If
        For c As Integer = FirstRow To ColumnGrid.Rows.Count - 1
            If ColumnGrid.Item(0, c).Value = True Then
                Continue For
            Else
                ColumnGrid.Item("ColPrnInd", c).Value = 0
            End If
        Next
    End Sub

    Private Sub EntryButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryButton.Click
        Header1TextBox.Focus()
    End Sub

    ''' <summary>
    ''' Space toggles column 0 of the current row except in the print-index and width columns.
    ''' Checking appends the row to the end of the order; unchecking leaves the index to
    ''' CellValueChanged.
    ''' </summary>
    Private Sub ColumnGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ColumnGrid.KeyDown
        If ColumnGrid.Columns("ColPrnInd").Index <> ColumnGrid.CurrentCell.ColumnIndex And ColumnGrid.Columns("ColWdth").Index <> ColumnGrid.CurrentCell.ColumnIndex Then
            If e.KeyCode = Keys.Space Then
                If ColumnGrid.Item(0, ColumnGrid.CurrentRow.Index).Value = True Then
                    ColumnGrid.Item(0, ColumnGrid.CurrentRow.Index).Value = False
                Else
                    ColumnGrid.Item(0, ColumnGrid.CurrentRow.Index).Value = True
                    RenumberRows()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives the current row one more than the highest print index among the other selected rows:
    ''' if the others hold 1, 4 and 2, it gets 5. Gaps are left in place, and nothing happens when
    ''' the current row's column 0 is not True.
    ''' </summary>
    Public Sub RenumberRows()
        If ColumnGrid.Item(0, ColumnGrid.CurrentRow.Index).Value = True Then
            Dim p As Integer
            Dim nn As Integer = ColumnGrid.CurrentRow.Index
            Dim TmpPrnIndex As Integer = 0
            For p = 0 To ColumnGrid.Rows.Count - 1
                If ColumnGrid.CurrentRow.Index <> p And ColumnGrid.Item("ColSel", p).Value = True And TmpPrnIndex < Val(ColumnGrid.Item("ColPrnInd", p).Value) Then
                    TmpPrnIndex = Val(ColumnGrid.Item("ColPrnInd", p).Value)
                End If
            Next
            ColumnGrid.Item("ColPrnInd", nn).Value = TmpPrnIndex + 1
        End If
    End Sub

    ''' <summary>
    ''' A blank name returns focus to the name box. An existing file is replaced only after the user
    ''' confirms. After writing, the list is refilled and the saved name selected, which reloads the
    ''' layout through SelectedIndexChanged.
    ''' </summary>
    Private Sub SaveFormatButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveFormatButton.Click
        If FileNameTextBox.Text.Trim = String.Empty Then
            FileNameTextBox.Focus()
        Else
            Dim RecToPreview As Object() = Nothing
            Dim Content As String() = LoadRecToPreview(RecToPreview)
            Dim FilePath As String = ReportFolder & StringTable.GetString1043() & FileNameTextBox.Text
            Dim ifSave As Boolean = True
            If My.Computer.FileSystem.FileExists(FilePath) Then
                If MsgBox(StringTable.OverwritePromptStart() & FilePath & StringTable.OverwritePromptEnd(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    My.Computer.FileSystem.DeleteFile(FilePath)
                Else
                    ifSave = False
                    FileNameTextBox.Focus()
                End If
            End If
            If ifSave Then
                System.IO.File.WriteAllLines(FilePath, Content)
                FillCombo()
                ' FindString matches by prefix, so it selects the first entry that begins with the
                ' typed name.
                FileListCombo.SelectedIndex = FileListCombo.FindString(FileNameTextBox.Text)
                ColumnGrid.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Two passes. The first builds one record per settings row (source column name, selected flag,
    ''' display name, width, print index, caption override) and one fixed-width save line. The
    ''' second collects the selected records in ascending print-index order into RecToCritaria,
    ''' which stays Nothing if none qualify.
    ''' </summary>
    Private Function LoadRecToPreview(ByRef RecToCritaria As Object()) As String()
        Dim array(ColumnGrid.Rows.Count + 2) As String
        Dim TempRec As Object(), PrnIndex As Integer, RecCount As Integer
        Dim ColIndex As Integer
        For LoopIndex = FirstRow To ColumnGrid.Rows.Count - 1
            ' Entries below FirstRow are never assigned, so they stay Nothing.
            ReDim Preserve RecToCritaria(LoopIndex)
            RecToCritaria(LoopIndex) = New Object(5) {}
            ' With a row-header row, later settings rows are one ahead of their source column.
            ColIndex = IIf(RecNo = True And LoopIndex <> FirstRow, LoopIndex - 1, LoopIndex)
            RecToCritaria(LoopIndex)(0) = IIf(RecNo = True And LoopIndex = FirstRow, ColumnGrid.Item("ColNm", LoopIndex).Value.ToString.Trim, SourceGrid.Columns(ColIndex).Name)
            RecToCritaria(LoopIndex)(1) = ColumnGrid.Item("ColSel", LoopIndex).Value
            RecToCritaria(LoopIndex)(2) = ColumnGrid.Item("ColNm", LoopIndex).Value.ToString.Trim
            RecToCritaria(LoopIndex)(3) = Val(ColumnGrid.Item("ColWdth", LoopIndex).Value.ToString)
            RecToCritaria(LoopIndex)(4) = Val(ColumnGrid.Item("ColPrnInd", LoopIndex).Value.ToString)
            RecToCritaria(LoopIndex)(5) = ColumnGrid.Item("ColHead", LoopIndex).Value.ToString.Trim
            ' The field widths 25, 2, 2, 3 and 30 line up with the Mid offsets 26, 28, 30 and 33
            ' that FileListCombo_SelectedIndexChanged reads back.
            array(LoopIndex) = DataHelpers.NotNullLimit(CStr(RecToCritaria(LoopIndex)(0)), 25, " "c) & DataHelpers.NotNullLimit(CStr(IIf(ColumnGrid.Item("ColSel", LoopIndex).Value = True, 1, 0)), 2, " "c) _
                     & DataHelpers.NotNullLimitNumber(CStr(Val(ColumnGrid.Item("ColWdth", LoopIndex).Value.ToString)), 2, " "c) & DataHelpers.NotNullLimitNumber(CStr(Val(ColumnGrid.Item("ColPrnInd", LoopIndex).Value.ToString)), 3, " "c) & DataHelpers.NotNullLimit(CStr(ColumnGrid.Item("ColHead", LoopIndex).Value), 30, " "c)
        Next
        TempRec = RecToCritaria.Clone()
        PrnIndex = 1
        RecToCritaria = Nothing
        RecCount = 0
        ' Tries print indices 1, 2, … once per record from FirstRow, so an index above the record
        ' count is never reached. With three records at 1, 2 and 7, only the first two are
        ' exported. Gaps are skipped: records at 1 and 3 come out in that order.
        For LoopIndex = FirstRow To TempRec.Length - 1
            Dim FoundIndex As Integer
            FoundIndex = DataHelpers.FindIndexOf(TempRec, 4, PrnIndex)
            If FoundIndex <> -1 Then
                Try
                    If TempRec(FoundIndex)(1) = True Then
                        If Not IsNothing(RecToCritaria) Then RecCount = RecToCritaria.Length
                        ReDim Preserve RecToCritaria(RecCount)
                        RecToCritaria(RecCount) = CType(TempRec(FoundIndex), Object())
                        RecToCritaria(RecCount)(4) = PrnIndex
                        ' A non-blank caption replaces the display name used in the export header.
                        RecToCritaria(RecCount)(2) = IIf(RecToCritaria(RecCount)(5).ToString.Trim = String.Empty, RecToCritaria(RecCount)(2), RecToCritaria(RecCount)(5))
                    End If
                Catch ex As Exception
                End Try
            End If
            PrnIndex = PrnIndex + 1
        Next
        ' Appends the three header lines and a closing "0". The array grows from Rows.Count+3 to
        ' Rows.Count+4 entries, which places header 1 at Length-4 as the reader expects.
        array(ColumnGrid.Rows.Count) = Header1TextBox.Text
        array(ColumnGrid.Rows.Count + 1) = Header2TextBox.Text
        array(ColumnGrid.Rows.Count + 2) = Header3TextBox.Text
        ReDim Preserve array(ColumnGrid.Rows.Count + 3)
        array(ColumnGrid.Rows.Count + 3) = CStr(0)
        Return array
    End Function

    Private Sub GridButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridButton.Click
        ColumnGrid.Focus()
    End Sub

    ''' <summary>
    ''' Opens the template workbook, writes the non-blank header lines in column A, a caption row of
    ''' selected columns in print order, then one row per included source row. Saves to the export
    ''' folder and opens the result with AltToolPath when one is available.
    ''' </summary>
    Private Sub ExportToExcel(ByVal dgv As System.Windows.Forms.DataGridView, Optional ByVal RecToCritaria As Object = Nothing, Optional ByVal Head As String = "", Optional ByVal Head2 As String = "", Optional ByVal Head3 As String = "", Optional ByVal IfImg As Boolean = True, Optional ByVal IfRecNo As Boolean = False)
        Dim incpoy As String, FormPath As String
        Dim cc As Integer, mrc As Integer = 0, Colno As Integer = 0
        Dim excel As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            incpoy = DataHelpers.ExportFolder & StringTable.ExportFileName()
            FormPath = DataHelpers.TemplateFolder & StringTable.ExportFileName()
            Dim lmv As Boolean
            excel = New Microsoft.Office.Interop.Excel.Application()
            Dim excelWorkbook As Microsoft.Office.Interop.Excel.Workbook
            Dim excelWorksheet As Microsoft.Office.Interop.Excel.Worksheet
            Dim Rowcount As Integer = 1, ii As Integer = 0
            excel.Workbooks.Open(FormPath)
            excelWorkbook = excel.Workbooks.Item(1)
            excelWorksheet = excelWorkbook.Worksheets.Item(1)
            If Head.Trim <> String.Empty Then
                excelWorksheet.Cells(Rowcount, 1).Value = Head
                Rowcount = Rowcount + 1
            End If
            If Head2.Trim <> String.Empty Then
                excelWorksheet.Cells(Rowcount, 1).Value = Head2
                Rowcount = Rowcount + 1
            End If
            If Head3.Trim <> String.Empty Then
                excelWorksheet.Cells(Rowcount, 1).Value = Head3
                Rowcount = Rowcount + 1
            End If
            Dim RecToPrnInd As String
            For cc = 0 To RecToCritaria.Length - 1
                ' mrc counts every selected record, so a selected but hidden source column leaves
                ' its caption cell empty.
                If RecToCritaria(cc)(1) = True Then
                    mrc = mrc + 1
                    ' With IfRecNo set, the first record in print order is written from the
                    ' caption and each row's header cell instead of a source column.
                    If IfRecNo = True And cc = 0 Then
                        excelWorksheet.Cells(Rowcount, mrc).Value = RecToCritaria(cc)(2)
                        Continue For
                    End If
                    RecToPrnInd = RecToCritaria(cc)(0)
                    If dgv.Columns(RecToPrnInd).Visible = True Then
                        excelWorksheet.Cells(Rowcount, mrc).Value = RecToCritaria(cc)(2)
                    End If
                End If
            Next
            If mrc > 0 Then
                Rowcount = Rowcount + 1
            End If
            For ii = 0 To dgv.Rows.Count - 1
                lmv = True
                If IfImg = True Then
                    If dgv(0, ii).Value = False Then
                        lmv = False
                    End If
                End If
                If lmv = True Then
                    Colno = Colno + 1
                    For cc = 0 To RecToCritaria.Length - 1
                        If RecToCritaria(cc)(1) = True Then
                            If IfRecNo = True And cc = 0 Then
                                ' Data cells go in column cc+1, the record's position in print
                                ' order.
                                excelWorksheet.Cells(Rowcount, cc + 1).Value = dgv.Rows(ii).HeaderCell.Value
                                Continue For
                            End If
                            Dim ColName As String = RecToCritaria(cc)(0)
                            If dgv.Columns(ColName).Visible = True Then
                                excelWorksheet.Cells(Rowcount, cc + 1).Value = dgv(ColName, ii).Value
                            End If
                        End If
                    Next
                    Rowcount = Rowcount + 1
                End If
            Next
            ' Any earlier export of the same name is replaced.
            If My.Computer.FileSystem.FileExists(incpoy) Then
                My.Computer.FileSystem.DeleteFile(incpoy)
            End If
            excelWorksheet.SaveAs(incpoy)
            excelWorkbook.Close()
            excel.Quit()
            excel = Nothing
            ' EnsureDocumentPath is tried only when AltToolPath is blank. The viewer is launched
            ' without waiting for it.
            If DataHelpers.AltToolPath.Trim = String.Empty Then
                DataHelpers.EnsureDocumentPath()
            End If
            If DataHelpers.AltToolPath.Trim <> String.Empty Then
                Shell(DataHelpers.AltToolPath & StringTable.ShellArgumentPrefix() & incpoy & StringTable.LazyString1976(), AppWinStyle.NormalFocus, False)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            ' Alerts are turned off so that quitting does not stop on a save prompt.
            If excel IsNot Nothing Then
                excel.DisplayAlerts = False
                excel.Quit()
            End If
        End Try
    End Sub
End Class
End Namespace
