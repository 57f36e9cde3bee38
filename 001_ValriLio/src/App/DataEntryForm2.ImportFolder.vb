' Imports files from a folder into the database and handles a few grid and options-panel events on
' the form. ImportFiles lists the folder's top-level files and splits each file name into
' segments. For each name it looks up the first segment with an OleDb reader, maps the last
' segment to a status and level, and reads a date segment, then builds one update statement from
' these values and the reader's row. ImportFolder asks for a folder and a mode and handles each
' file according to that mode. A file whose lookup returns zero is written to a per-mode text file
' in the startup folder, and after the loop the grid is refreshed. Both imports show
' ImportProgressBar and ImportStatusLabel during the run and hide them at the end, and both use
' the connection held in DataHelpers.ConnectionHolder.agpu.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class DataEntryForm2
    Inherits Form

#Region "Process"
    ''' <summary>
    ''' Returns True unless an exception reaches the outer Catch. Errors for a single file are
    ''' swallowed inside the loop and do not change the result, so a run where every file fails
    ''' still returns True.
    ''' </summary>
    Private Function ImportFiles(ByVal category As String, ByVal folderPath As String) As Boolean
        ImportFiles = True
        Dim importedCount As Integer = 0
        Try
            ' A missing folder skips the whole import without a message and leaves the result
            ' True.
            If Forms2.FileHelper.FileSystem.DirectoryExists(folderPath) Then
                ' Only the folder itself is searched; files in subfolders are never seen.
                Dim files As String() = IO.Directory.GetFiles(folderPath, StringTable.StringAt12558, IO.SearchOption.TopDirectoryOnly)

                Dim parts As String()
                Dim status As String = StringTable.A
                Dim dateIndex As Integer = 0
                ' Built once from the file count and appended to every status update. fileIndex is
                ' zero-based, so the first file is shown as 0 of the total.
                Dim progressSuffix As String = StringTable.GetString1125 & files.Length & StringTable.bT
                Dim level As Integer = 0
                Dim dateText As String = StringTable.A
                Dim trailingNumber As Integer = 0
                If files.Length > 0 Then
                    ' Value starts at 1 and Maximum equals the file count, and the loop adds 1
                    ' before each file. With 3 files the value goes to 2, then 3, and the third
                    ' step to 4 exceeds Maximum. The setter throws there, and the empty Catch on
                    ' the next line ignores it.
                    Me.ImportProgressBar.Visible = True : Me.ImportProgressBar.Value = 1 : Me.ImportProgressBar.Maximum = files.Length : Me.ImportProgressBar.BringToFront()
                    Me.ImportStatusLabel.Visible = True : Me.ImportStatusLabel.BringToFront()
                    For fileIndex As Integer = 0 To files.Length - 1
                        Try : Me.ImportProgressBar.Value += 1 : Catch : End Try

                        Try
                            ' Only the file name is split, so the folder path cannot add
                            ' segments. A name needs at least five segments to be processed;
                            ' shorter ones are skipped without being counted.
                            parts = Split(IO.Path.GetFileName(files(fileIndex)), StringTable.CachedText1435)
                            If parts.Length >= 5 Then
                                ' FileInfo.Name keeps only the final name component of the first
                                ' segment.
                                parts(0) = Forms2.FileHelper.FileSystem.GetFileInfo(parts(0)).Name
                                ' Cuts the last segment at the first occurrence of the marker. If
                                ' the marker is at zero-based index 3, Mid(s, 1, 3) keeps exactly
                                ' the three characters before it.
                                If parts(parts.Length - 1).IndexOf(StringTable.CachedText1457) > -1 Then
                                    parts(parts.Length - 1) = Mid(parts(parts.Length - 1), 1, parts(parts.Length - 1).IndexOf(StringTable.CachedText1457))
                                End If

                                ' The label shows the first segment and the file's position.
                                ' Failures while drawing the label are ignored, so they cannot
                                ' stop the import.
                                Try : Me.ImportStatusLabel.Text = parts(0) & StringTable.PK & fileIndex & progressSuffix : Me.ImportStatusLabel.Update() : Catch : End Try

                                ' The first segment must not start with the excluded prefix and
                                ' must start with the prefix for the category. That prefix is
                                ' StringTable.PN for that category and CachedString469 for any
                                ' other, so files belonging to the other category are skipped.
                                If parts(0).ToString.StartsWith(StringTable.CkA) = False And
                                   parts(0).ToString.StartsWith(IIf(category = StringTable.PN, StringTable.PN, StringTable.CachedString469)) Then
                                    ' The category chooses which of two query texts is used.
                                    ' Single quotes in the segment are doubled before it is placed
                                    ' inside the quoted literal. The command and its reader are
                                    ' stored in the shared ConnectionHolder fields, not in locals.
                                    DataHelpers.ConnectionHolder.agpx = New OleDbCommand(StringTable.StringAt12559 & IIf(category = StringTable.PN, StringTable.Ra, StringTable.RA) & StringTable.CachedString9693 & parts(0).Replace("'", "''") & StringTable.GetString1059, DataHelpers.ConnectionHolder.agpu)
                                    DataHelpers.ConnectionHolder.agpz = DataHelpers.ConnectionHolder.agpx.ExecuteReader
                                    ' Read moves to the first row, and HasRows then decides
                                    ' whether the file is processed. Only that first row is used
                                    ' later, for the key value in the update.
                                    DataHelpers.ConnectionHolder.agpz.Read()

                                    If DataHelpers.ConnectionHolder.agpz.HasRows Then
                                        ' Reset for every matched file so that values from the
                                        ' previous file cannot carry over. A segment that sets
                                        ' only a status therefore keeps level 0.
                                        level = 0 : status = StringTable.A
                                        If category = StringTable.PN Then
                                            ' For this category the trimmed last segment picks the
                                            ' status and level. Select Case takes the first Case
                                            ' that matches, so if two table values are equal, the
                                            ' earlier Case wins.
                                            Select Case parts(parts.Length - 1)
                                                Case StringTable.LazyString2010
                                                    status = StringTable.CkG

                                                Case StringTable.GetText3650
                                                    status = StringTable.Ckf : level = 99

                                                Case StringTable.CachedText1437
                                                    status = StringTable.Ckf

                                                Case StringTable.CachedText1416
                                                    status = StringTable.Ckf : level = 3

                                                Case StringTable.LazyString2147
                                                    status = StringTable.Ckf : level = 1

                                                Case StringTable.CachedText1209
                                                    status = StringTable.CkH

                                                Case StringTable.CachedText1210
                                                    status = StringTable.CkH : level = 1

                                                Case StringTable.GetText3649
                                                    status = StringTable.CkH : level = 3

                                                Case StringTable.CachedText1208
                                                    status = StringTable.CkH : level = 5

                                                Case StringTable.CachedText1438
                                                    status = StringTable.CkH : level = 99

                                                Case StringTable.PN
                                                    status = StringTable.qW

                                                Case StringTable.aox
                                                    status = StringTable.qW : level = 1

                                                Case StringTable.GetString3807
                                                    status = StringTable.qW : level = 3

                                                Case StringTable.aoy
                                                    status = StringTable.qW : level = 5

                                                Case StringTable.aoY
                                                    status = StringTable.qW : level = 99

                                                ' An unrecognised last segment still gets a status,
                                                ' with level 0, and the file is still updated and
                                                ' counted.
                                                Case Else
                                                    status = StringTable.CachedText1480
                                            End Select
                                        Else
                                            ' Other categories use a separate mapping that shares
                                            ' some keys with the one above but gives different
                                            ' results for them. For example, GetString3807 gives
                                            ' GetCachedString2930 here but qW above.
                                            Select Case parts(parts.Length - 1)
                                                Case StringTable.CachedText1437
                                                    status = StringTable.Ckf

                                                Case StringTable.GetText3650
                                                    status = StringTable.Ckf : level = 99

                                                Case StringTable.GetString3807
                                                    status = StringTable.GetCachedString2930

                                                Case StringTable.StringAt12560
                                                    status = StringTable.Ckf : level = 1

                                                Case StringTable.StringAt12561
                                                    status = StringTable.Ckf : level = 1

                                                Case StringTable.StringAt12562
                                                    status = StringTable.Ckf : level = 5

                                                Case StringTable.StringAt12563
                                                    status = StringTable.Ckf : level = 10

                                                Case StringTable.StringAt12564
                                                    status = StringTable.GetCachedString2930 : level = 1

                                                Case StringTable.StringAt12565
                                                    status = StringTable.GetCachedString2930 : level = 3

                                                Case StringTable.StringAt12566
                                                    status = StringTable.GetCachedString2930 : level = 5

                                                Case StringTable.LazyString2010
                                                    status = StringTable.CkG

                                                Case Else
                                                    status = StringTable.CachedText1480
                                            End Select
                                        End If

                                        ' Picks the segment that holds the date text, counted from
                                        ' the end. With exactly five segments the index is 2 (the
                                        ' third segment), or 3 when the category equals
                                        ' CachedText1436.
                                        dateIndex = parts.Length - 3 : If category = StringTable.CachedText1436 Then dateIndex = parts.Length - 2
                                        trailingNumber = 0
                                        Try
                                            ' The segment needs at least eight characters.
                                            ' Anything shorter gives an empty dateText and a
                                            ' trailingNumber of 0.
                                            If parts(dateIndex).ToString.Trim <> StringTable.A And parts(dateIndex).ToString.Trim.Length > 7 Then
                                                ' Reorders a two-two-four character layout into
                                                ' four-two-two: "ABCDEFGH" becomes "EFGH" & "CD" &
                                                ' "AB", which is "EFGHCDAB". This happens before the
                                                ' numeric conversion, so dateText is set even when
                                                ' that conversion throws.
                                                dateText = Mid(parts(dateIndex), 5, 4) & Mid(parts(dateIndex), 3, 2) & Mid(parts(dateIndex), 1, 2)
                                                ' Takes the last four characters, converted to
                                                ' Integer. With "31122020" this gives 2020. Text
                                                ' that is not numeric throws here, and the Catch
                                                ' leaves trailingNumber at 0.
                                                trailingNumber = Mid(parts(dateIndex), parts(dateIndex).Length - 3)
                                            Else
                                                dateText = StringTable.A
                                                trailingNumber = 0
                                            End If
                                        Catch
                                        End Try

                                        ' The category is placed in front of each column fragment.
                                        ' The final value is read from the reader's current row,
                                        ' so the reader must still be open and positioned when
                                        ' this line runs.
                                        Dim updateSql As String = StringTable.StringAt12567 _
                                                        & category & StringTable.StringAt12568 & trailingNumber & StringTable.StringAt12569 _
                                                        & category & StringTable.StringAt12570 & dateText.Replace("'", "''") & StringTable.StringAt12571 _
                                                        & category & StringTable.StringAt12572 & status & StringTable.StringAt12571 _
                                                        & category & StringTable.StringAt12573 & level & StringTable.StringAt12569 _
                                                        & category & StringTable.StringAt12574 & DataHelpers.ConnectionHolder.agpz(StringTable.aQ)
                                        ' The text is passed with the connection, not as an
                                        ' OleDbCommand. If this call throws, the per-file Catch
                                        ' skips both the counter and the call that follows.
                                        DataHelpers.A(DataHelpers.ConnectionHolder.agpu, updateSql, True, True, StringTable.A)
                                        ' Counts only files whose lookup found a row and whose
                                        ' update call returned normally.
                                        importedCount += 1
                                    End If
                                    ' Runs for every name that passed the prefix test, whether or
                                    ' not a row was found.
                                    DataHelpers.A(DataHelpers.ConnectionHolder.agpx, DataHelpers.ConnectionHolder.agpz, Nothing)
                                End If
                            End If
                        Catch
                        End Try
                    Next
                End If
            End If
        Catch ex As Exception
            ' Err.Description is shown, and the function returns False. The cleanup below still
            ' runs.
            MsgBox(Err.Description)
            ImportFiles = False
        End Try
        ' Runs after both success and failure, so the controls never stay visible after the
        ' import.
        Me.ImportStatusLabel.SendToBack() : Me.ImportStatusLabel.Visible = False
        Me.ImportProgressBar.SendToBack() : Me.ImportProgressBar.Visible = False
        ' The summary is shown only when at least one file was updated. It appears even if the
        ' outer Catch ran after some imports.
        If importedCount > 0 Then
            MsgBox(StringTable.LazyString2211 & importedCount & StringTable.StringAt12575, MsgBoxStyle.Information)
        End If
    End Function
#End Region

#Region "Control"
    ''' <summary>
    ''' Stores the grid's current cell position in the form fields, with -1 for both when there is
    ''' no current cell.
    ''' </summary>
    Private Sub RememberCurrentCell(ByVal sender As Object,
                  ByVal e As DataGridViewCellEventArgs)
        Try
            If Not IsNothing(Me.ResultsGrid.CurrentCell) Then
                Me._currentRow = Me.ResultsGrid.CurrentCell.RowIndex
                Me._currentColumn = Me.ResultsGrid.CurrentCell.ColumnIndex
            Else
                Me._currentRow = -1
                Me._currentColumn = -1
            End If
        Catch
        End Try
    End Sub

    Private Sub ImportFolder(ByVal sender As Object,
                  ByVal e As EventArgs)
        Try
            Dim dialog As FolderBrowserDialog = New FolderBrowserDialog
            If dialog.ShowDialog = DialogResult.OK Then
                ' The default answer is CachedText1436. A cancelled prompt returns an empty
                ' string, which matches none of the three modes, so the loop only advances the
                ' progress bar.
                Dim mode As String = InputBox(StringTable.StringAt12576, StringTable.StringAt12577, StringTable.CachedText1436)
                ' Reads the folder's top-level files with the same pattern as ImportFiles.
                Dim files() As String = IO.Directory.GetFiles(dialog.SelectedPath, StringTable.StringAt12558, IO.SearchOption.TopDirectoryOnly)
                Dim fileName As String = StringTable.A
                Dim firstFlag, secondFlag, thirdFlag, fourthFlag As String

                Dim progressSuffix As String = StringTable.GetString1125 & files.Length & StringTable.bT
                Dim found As Integer = 0

                ' Writes empty text with append False, which clears this mode's log file before
                ' the run. Names that are not found are appended to it below.
                Forms2.FileHelper.FileSystem.WriteAllText(Application.StartupPath & StringTable.GetString1043 & mode & StringTable.StringAt12578, StringTable.A, False)
                If files.Length > 0 Then
                    Me.ImportProgressBar.Visible = True : Me.ImportProgressBar.Value = 1 : Me.ImportProgressBar.Maximum = files.Length : Me.ImportProgressBar.BringToFront()
                    Me.ImportStatusLabel.Visible = True : Me.ImportStatusLabel.BringToFront()
                    For i As Integer = 0 To files.Length - 1
                        Try : Me.ImportProgressBar.Value += 1 : Catch : End Try

                        ' Each mode block ends with Continue For, so at most one block handles a
                        ' file and the modes exclude each other.
                        If mode = StringTable.PN Then
                            ' Lowercasing first means the token is removed no matter how the name
                            ' was cased. Uppercasing afterwards gives the form that is sent to the
                            ' query.
                            fileName = Forms2.FileHelper.FileSystem.GetFileInfo(files(i)).Name.ToLower.Replace(StringTable.GetCachedString9506, StringTable.A).ToUpper

                            Try : Me.ImportStatusLabel.Text = fileName & StringTable.StringAt12579 & i & progressSuffix : Me.ImportStatusLabel.Update() : Catch : End Try

                            ' The returned value is compared with zero. Above zero, the second
                            ' statement is run for this name; otherwise the name is appended to
                            ' the log.
                            found = DataHelpers.A(DataHelpers.ConnectionHolder.agpu, StringTable.StringAt12580 & fileName.Replace("'", "''") & StringTable.GetString1059, False)
                            If found > 0 Then
                                DataHelpers.A(DataHelpers.ConnectionHolder.agpu, StringTable.GetCachedText12581 & fileName.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.A)
                            Else
                                ' Appends the prefix text and the name to the per-mode log that
                                ' was cleared at the start.
                                Forms2.FileHelper.FileSystem.WriteAllText(Application.StartupPath & StringTable.GetString1043 & mode & StringTable.StringAt12578, StringTable.GetString1076 & fileName, True)
                            End If
                            Continue For
                        End If

                        If mode = StringTable.CachedText1436 Then
                            fileName = Forms2.FileHelper.FileSystem.GetFileInfo(files(i)).Name.ToLower.Replace(StringTable.GetCachedString9506, StringTable.A).ToUpper

                            Try : Me.ImportStatusLabel.Text = fileName & StringTable.StringAt12579 & i & progressSuffix : Me.ImportStatusLabel.Update() : Catch : End Try

                            found = DataHelpers.A(DataHelpers.ConnectionHolder.agpu, StringTable.GetCachedText12582 & fileName.Replace("'", "''") & StringTable.GetString1059, False)
                            If found > 0 Then
                                DataHelpers.A(DataHelpers.ConnectionHolder.agpu, StringTable.GetCachedText12583 & fileName.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.A)
                            Else
                                Forms2.FileHelper.FileSystem.WriteAllText(Application.StartupPath & StringTable.GetString1043 & mode & StringTable.StringAt12578, StringTable.GetString1076 & fileName, True)
                            End If
                            Continue For
                        End If

                        ' All four flags start at the default value. If the file cannot be read,
                        ' they stay at the default, but the file is still looked up and updated.
                        If mode = StringTable.CachedText1434 Then
                            firstFlag = StringTable.GetString1102 : secondFlag = StringTable.GetString1102 : thirdFlag = StringTable.GetString1102 : fourthFlag = StringTable.GetString1102
                            ' Unlike the other modes, the name here stays lower case, and a second
                            ' token is also removed.
                            fileName = Forms2.FileHelper.FileSystem.GetFileInfo(files(i)).Name.ToLower.Replace(StringTable.GetCachedString9506, StringTable.A).Replace(StringTable.GetCachedText12584, StringTable.A)

                            Try
                                ' The token, the file's own name and a second token are stripped
                                ' from the text, so the positions read next count only the
                                ' remaining characters.
                                Dim content As String = Forms2.FileHelper.FileSystem.ReadAllText(files(i))
                                content = content.Replace(StringTable.GetCachedText12585, StringTable.A)
                                content = content.Replace(fileName, StringTable.A)
                                content = content.Replace(StringTable.CachedText1528, StringTable.A)

                                ' Reads single characters at positions 3, 5, 7 and 11, counted
                                ' from 1. Mid returns an empty string past the end, so short
                                ' content leaves a flag at its default.
                                firstFlag = Mid(content, 3, 1) : secondFlag = Mid(content, 5, 1) : thirdFlag = Mid(content, 7, 1) : fourthFlag = Mid(content, 11, 1)
                                ' Each flag becomes GetString1018 only when its character equals
                                ' its own expected value; otherwise it becomes GetString1102.
                                If firstFlag = StringTable.aw Then firstFlag = StringTable.GetString1018 Else firstFlag = StringTable.GetString1102
                                If secondFlag = StringTable.aY Then secondFlag = StringTable.GetString1018 Else secondFlag = StringTable.GetString1102
                                If thirdFlag = StringTable.GetString4043 Then thirdFlag = StringTable.GetString1018 Else thirdFlag = StringTable.GetString1102
                                If fourthFlag = StringTable.GetString4044 Then fourthFlag = StringTable.GetString1018 Else fourthFlag = StringTable.GetString1102
                            Catch
                            End Try

                            Try
                                ' Val reads leading digits and gives 0 for text without them.
                                ' "123" becomes "10123" and "7000" stays the same, while a name
                                ' with no leading digits becomes "10000".
                                If Val(fileName) < 7000 Then
                                    fileName = (Val(fileName) + 10000).ToString
                                End If
                            Catch
                            End Try

                            Try : Me.ImportStatusLabel.Text = fileName & StringTable.StringAt12579 & i & progressSuffix : Me.ImportStatusLabel.Update() : Catch : End Try

                            ' The lookup uses the name after the 10000 adjustment. That same value
                            ' is logged when nothing is found.
                            found = DataHelpers.A(DataHelpers.ConnectionHolder.agpu, StringTable.GetCachedText12586 & fileName.Replace("'", "''") & StringTable.GetString1059, False)
                            If found > 0 Then
                                ' The four flags go into one statement keyed by the adjusted file
                                ' name.
                                DataHelpers.A(DataHelpers.ConnectionHolder.agpu, StringTable.StringAt12475 & firstFlag & StringTable.StringAt12476 & secondFlag & StringTable.StringAt12477 & thirdFlag & StringTable.StringAt12478 & fourthFlag & StringTable.StringAt12509 & fileName.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.A)
                            Else
                                Forms2.FileHelper.FileSystem.WriteAllText(Application.StartupPath & StringTable.GetString1043 & mode & StringTable.StringAt12578, StringTable.GetString1076 & fileName, True)
                            End If
                            Continue For
                        End If
                    Next

                    ' The grid is refreshed only when the folder had files, and only after every
                    ' file has been handled.
                    Me.RefreshResults(False)
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        ' Runs whether the import ends normally or through the Catch, hiding the controls that
        ' were shown for the run.
        Me.ImportStatusLabel.SendToBack() : Me.ImportStatusLabel.Visible = False
        Me.ImportProgressBar.SendToBack() : Me.ImportProgressBar.Visible = False
    End Sub

    Private Sub ExportGrid(ByVal sender As Object,
                  ByVal e As EventArgs)
        ' Hour, minute and second are appended without padding, so 9:05:07 gives "957" in the file
        ' name.
        Dim exportPath As String = Application.StartupPath & StringTable.GetCachedText12587 & Now.Hour & Now.Minute & Now.Second & StringTable.GetCachedString2867

        DataHelpers.A(exportPath, Me.ResultsGrid, Me.ImportProgressBar)
    End Sub

    ''' <summary>
    ''' Shows the options panel and disables ContentPanel until HideOptionsPanel enables it again.
    ''' </summary>
    Private Sub ShowOptionsPanel(ByVal sender As Object,
                  ByVal e As EventArgs)
        Me.GetPanel8.Visible = True : Me.GetPanel8.BringToFront()
        Me.ContentPanel.Enabled = False
        Me.GetCheckBox10.Focus()
    End Sub

    Private Sub UpdateDependentControl(ByVal sender As Object,
                  ByVal e As EventArgs)
        ' The text box is enabled only while the check box is checked.
        Me.GetMyTextbox12.Enabled = Me.GetCheckBox10.Checked
    End Sub

    ''' <summary>
    ''' Reverses ShowOptionsPanel: it hides the panel, enables the content again and returns focus
    ''' to the grid.
    ''' </summary>
    Private Sub HideOptionsPanel(ByVal sender As Object,
                  ByVal e As EventArgs)
        Me.GetPanel8.Visible = False
        Me.ContentPanel.Enabled = True
        Me.ResultsGrid.Focus()
    End Sub
#End Region
End Class
End Namespace
