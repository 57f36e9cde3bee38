' Lists the top-level files of a chosen folder that match the pattern in TypeCombo in a
' four-column grid, and lets the user open or delete the selected file. subDirInfo refills the
' grid on load, when the pattern drop-down closes, on Enter in the pattern box and after a folder
' is picked. FileGrid_CellEnter records the row and column that the view, remove and search
' handlers act on. Keys typed into the grid build searchText, which is shown upper-cased in
' SearchBox, and each change of SearchBox is passed with the current column to DataHelpers.A.
Option Strict Off
Option Explicit On
Imports App.Forms
Imports App.Forms2
Imports Localization

Namespace Reports
Public Class FileBrowserForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Loop counter of subDirInfo. It is kept as a field because its value after the loop, the
    ''' number of files listed, decides whether the view and remove buttons stay visible.
    ''' </summary>
    Private fileIndex As Integer = 0
    Private currentRow As Integer
    Private currentColumn As Integer
    ''' <summary>
    ''' Typed search characters. Backspace shortens it, and it is cleared by arrow keys and by
    ''' entering a cell in another column.
    ''' </summary>
    Private searchText As String = ""
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FileBrowserForm_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        FileGrid.Focus()
    End Sub

    ''' <summary>
    ''' MainForm.BI.g is made visible on every close. The other two calls run only when
    ''' DataHelpers.agjd is False.
    ''' </summary>
    Private Sub FileBrowserForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        MainForm.BI.g.Visible = True
        If Not DataHelpers.agjd Then
            MainForm.BI.r.ShowDropDown()
            MainForm.BI.aD.Select()
        End If
    End Sub


    ''' <summary>
    ''' F2 only opens a file while ViewButton is visible, which subDirInfo allows only when the
    ''' listing found at least one file.
    ''' </summary>
    Private Sub FileBrowserForm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            If ViewButton.Visible Then ViewButton_Click(sender, e)
        ElseIf e.KeyCode = Keys.Delete Then
            RemoveButton_Click(sender, e)
        ElseIf (e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F10 Or (e.Alt And e.KeyCode = Keys.F4)) Then
            ExitButton_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' The column keys added here are the same lookup strings that subDirInfo and the handlers use
    ''' to address cells, so they must stay identical. The second column uses one string for both
    ''' its key and its header.
    ''' </summary>
    Private Sub FileBrowserForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            With FileGrid
                .Columns.Add(StringTable.LookupString15214(), StringTable.LookupString15215())
                .Columns(StringTable.LookupString15214()).Width = 100
                .Columns.Add(StringTable.LookupString15216(), StringTable.LookupString15216())
                .Columns(StringTable.LookupString15216()).Width = 70
                .Columns(StringTable.LookupString15216()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns.Add(StringTable.LookupString15217(), StringTable.LookupString15218())
                .Columns(StringTable.LookupString15217()).Width = 140
                .Columns(StringTable.LookupString15217()).DefaultCellStyle.Format = StringTable.LookupString15219()
                .Columns.Add(StringTable.LookupString15220(), StringTable.LookupString15221())
                .Columns(StringTable.LookupString15220()).Width = 450

            End With
            ScreenScaler.ScaleGridColumns(FileGrid, -1)
            ' Setting TypeCombo.SelectedIndex to 0 before the first subDirInfo gives GetFiles a
            ' pattern to use from the start.
            FolderDialog.SelectedPath = DataHelpers.agke
            PathBox.Text = DataHelpers.agke
            TypeCombo.SelectedIndex = 0
            subDirInfo()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' When the folder in PathBox does not exist, the grid keeps its previous rows and only
    ''' receives focus.
    ''' </summary>
    Private Sub subDirInfo()
        If FileHelper.FileSystem.DirectoryExists(PathBox.Text) Then
            Dim files As String() = IO.Directory.GetFiles(PathBox.Text, TypeCombo.Text, IO.SearchOption.TopDirectoryOnly)
            RemoveButton.Visible = True
            ViewButton.Visible = True
            FileGrid.Rows.Clear()
            ' For example, with three matching files this loop fills rows 0 to 2, and fileIndex
            ' ends at 3. With no files the loop body never runs, and fileIndex stays 0.
            For fileIndex = 0 To (files.Length - 1)
                FileGrid.Rows.Add(1)
                FileGrid.Rows(fileIndex).Cells(StringTable.LookupString15214()).Value = FileHelper.FileSystem.GetFileInfo(files(fileIndex)).Name
                ' The size cell holds the byte count joined to a lookup string, so it contains
                ' text rather than a number.
                FileGrid.Rows(fileIndex).Cells(StringTable.LookupString15216()).Value = FileHelper.FileSystem.GetFileInfo(files(fileIndex)).Length & StringTable.LookupString15222()
                ' Shown as UTC and laid out by the format string set for this column in
                ' FileBrowserForm_Load.
                FileGrid.Rows(fileIndex).Cells(StringTable.LookupString15217()).Value = FileHelper.FileSystem.GetFileInfo(files(fileIndex)).LastWriteTimeUtc
                FileGrid.Rows(fileIndex).Cells(StringTable.LookupString15220()).Value = files(fileIndex)

            Next
            ' A fileIndex of 0 means nothing was listed, so viewing and removing are hidden.
            ' Otherwise the grid scrolls back to the first row.
            If Not fileIndex > 0 Then
                RemoveButton.Visible = False
                ViewButton.Visible = False
            Else
                FileGrid.FirstDisplayedScrollingRowIndex = 0
            End If
        End If
        FileGrid.Focus()
    End Sub

    Private Sub RemoveButton_Click(sender As Object, e As EventArgs) Handles RemoveButton.Click
        Try
            If RemoveButton.Enabled Then
                ' The same question is asked twice. The second prompt defaults to No
                ' (DefaultButton2), so pressing Enter there cancels the deletion.
                Dim answer = MsgBox(StringTable.LookupString15223(), MsgBoxStyle.Information + MsgBoxStyle.YesNo)
                If answer = MsgBoxResult.Yes Then
                    answer = MsgBox(StringTable.LookupString15223(), MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo)
                    If answer = MsgBoxResult.Yes Then
                        ' currentRow comes from the last CellEnter and is 0 before any cell is
                        ' entered. Any exception, such as an empty grid, is reported in a
                        ' message.
                        If FileHelper.FileSystem.FileExists(CStr(FileGrid.Rows(currentRow).Cells(StringTable.LookupString15220()).Value)) Then
                            ' The row is removed only after the file is deleted. If the file is
                            ' already gone from disk, its row stays in the grid.
                            FileHelper.FileSystem.DeleteFile(CStr(FileGrid.Rows(currentRow).Cells(StringTable.LookupString15220()).Value))
                            FileGrid.Rows.RemoveAt(currentRow)
                        End If
                    End If
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source)
        End Try

    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        ExitButton_Click(sender, e)
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    Private Sub ViewButton_Click(sender As Object, e As EventArgs) Handles ViewButton.Click
        Try
            ' Value.ToString throws on an empty cell. The Catch below then reports the error.
            Dim filePath As String = FileGrid.Rows(currentRow).Cells(StringTable.LookupString15220()).Value.ToString.Trim
            If Not FileHelper.FileSystem.FileExists(filePath) Then Exit Sub
            ' The lowercased, trimmed extension chooses the program. The first four cases prefix a
            ' DataHelpers path and StringTable.Csv() to the file path. Any other extension uses
            ' LookupString15226 as the prefix.
            Dim extension As String = FileHelper.FileSystem.GetFileInfo(filePath).Extension.Trim.ToLower
            Select Case extension
                Case StringTable.LookupString15224(), StringTable.GetString5849()
                    Shell(DataHelpers.agmi & StringTable.Csv() & filePath & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
                Case StringTable.LookupString15225()
                    Shell(DataHelpers.ConverterPath & StringTable.Csv() & filePath & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
                Case StringTable.GetCachedString2906()
                    Shell(DataHelpers.ToolPath & StringTable.Csv() & filePath & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
                Case StringTable.aPO()
                    Shell(DataHelpers.AltToolPath & StringTable.Csv() & filePath & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
                Case Else
                    Shell(StringTable.LookupString15226() & filePath & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
            End Select
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source)
        End Try
    End Sub

    Private Sub TypeCombo_DropDownClosed(sender As Object, e As EventArgs) Handles TypeCombo.DropDownClosed
        subDirInfo()
    End Sub

    Private Sub TypeCombo_KeyDown(sender As Object, e As KeyEventArgs) Handles TypeCombo.KeyDown
        If e.KeyCode = Keys.Enter Then subDirInfo()
    End Sub

    Private Sub SelectButton_Click(sender As Object, e As EventArgs) Handles SelectButton.Click
        ' Any result except Cancel takes the chosen folder and refills the grid through the same
        ' handler the pattern box uses.
        If Not FolderDialog.ShowDialog = DialogResult.Cancel Then
            PathBox.Text = FolderDialog.SelectedPath
            TypeCombo_DropDownClosed(sender, e)
        End If
    End Sub

    Private Sub FileGrid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles FileGrid.CellEnter
        Try
            ' Row and column are also copied to DataHelpers.aglf and aglg, where other code can
            ' read them.
            DataHelpers.aglf = e.RowIndex
            DataHelpers.aglg = e.ColumnIndex
            currentRow = e.RowIndex
            currentColumn = e.ColumnIndex
            ' The search is reset only when the column differs from DataHelpers.agkx. Moving
            ' between rows of the same column keeps the typed text.
            If DataHelpers.agkx = currentColumn Then Exit Sub
            DataHelpers.agkx = currentColumn
            searchText = ""
            SearchBox.Text = ""
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source)
        End Try
    End Sub

    Private Sub FileGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles FileGrid.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            SearchBox.Text = ""
            searchText = ""
        End If
    End Sub

    Private Sub SearchBox_TextChanged(sender As Object, e As EventArgs) Handles SearchBox.TextChanged
        ' This runs on every change of SearchBox, including the clears done by the arrow-key and
        ' cell-enter handlers.
        DataHelpers.A(FileGrid, currentColumn, SearchBox)
    End Sub

    Private Sub FileGrid_KeyPress(sender As Object, e As KeyPressEventArgs) Handles FileGrid.KeyPress
        ' Code 8 is Backspace. Codes 13, 27 and 9 (Enter, Escape and Tab) are ignored. Every other
        ' character is appended to searchText.
        If Asc(e.KeyChar) = 8 Then
            ' An empty searchText compares equal to Nothing in Visual Basic, so Backspace on an
            ' empty search does nothing. For example, "AB" becomes Mid("AB", 1, 1) = "A".
            If Not searchText = Nothing Then
                SearchBox.Text = Mid(searchText, 1, searchText.Length - 1)
                searchText = SearchBox.Text
            End If
        ElseIf Not (Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 27 Or Asc(e.KeyChar) = 9) Then
            searchText &= e.KeyChar
            searchText = UCase(searchText)
            ' The box shows the trimmed text while searchText keeps trailing spaces. After
            ' Backspace, searchText is set from the box, so any trailing spaces are dropped.
            SearchBox.Text = UCase(searchText.Trim)
        End If
    End Sub

End Class
End Namespace
