' Holds form-wide shared state: a data accessor, saved paths to external programs, two flags and a
' score grid loaded from the database, and a target object filled from a dated text file. Each
' Ensure method reads a path saved in a file next to the executable. If that path does not name an
' existing file, it asks the user with an open-file dialog and saves the choice, so later runs
' skip the prompt. RefreshPaths reloads the same four settings without prompting, and LaunchFile
' later uses such paths. LoadDatabaseValues needs Db.Connection to be usable before the call,
' because it fills ScoreGrid and the flags from one query's first row.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Module DataHelpers

    ''' <summary>
    ''' Shared accessor; LoadDatabaseValues replaces its Command and Reader on each call but only
    ''' reads Connection, which must be set by the caller.
    ''' </summary>
    Public Db As DataAccessor
    Private Declare Ansi Sub KeybdEvent Lib "user32" Alias "keybd_event" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
    ''' <summary>
    ''' Reset to False at the start of LoadDatabaseValues and set True only when its column reads
    ''' exactly 1.
    ''' </summary>
    Public isReadOnly As Boolean
    Public SecondFlag As Boolean
    ''' <summary>
    ''' Filled by EnsureExecutablePath or RefreshPaths from the text of a settings file in the
    ''' startup folder, used exactly as read.
    ''' </summary>
    Public ConverterPath As String
    Public ToolPath As String
    Public SpreadsheetPath As String
    ''' <summary>
    ''' Key objects used as indexers into TargetObject; ImportDatedRecords writes one field of a
    ''' matching line under each of its keys.
    ''' </summary>
    Public ReadOnly DateKey As Object
    Public ReadOnly StartTimeKey As Object
    Public ReadOnly EndTimeKey As Object
    Public ReadOnly BreakKey As Object
    Public ReadOnly RecordDateKey As Object
    Public ReadOnly ResumeKey As Object
    Public ReadOnly TotalKey As Object
    ''' <summary>
    ''' Late-bound target indexed by the key fields above, so any object with a matching default
    ''' indexer works; errors surface only at run time.
    ''' </summary>
    Public TargetObject As Object
    ''' <summary>
    ''' Read by position in LookupValue; indexes come either straight from a numeric key or from
    ''' FindItemIndex.
    ''' </summary>
    Public ValueList As String()
    ''' <summary>
    ''' LoadDatabaseValues writes rows 1 to 12 and columns 1 to 7 and never index 0, so the array
    ''' must be sized to at least (12, 7) before that call.
    ''' </summary>
    Public ScoreGrid As Integer(,)

    ''' <summary>
    ''' Hands the source control and options to MainForm through its shared properties, then shows
    ''' it modally, so MainForm reads everything it needs from those properties during ShowDialog.
    ''' </summary>
    Public Sub ShowEditDialog(source As Object, ByVal mode As Integer, ByVal filter As String, ByVal caption As String, ByRef callerForm As Form, Optional extraTextBox As _
    System.Windows.Forms.TextBox = Nothing)
        ' Compares full type names, so only the exact ComboBox type matches and a class derived
        ' from it is not assigned.
        If source.GetType.ToString = GetType(System.Windows.Forms.ComboBox).ToString Then MainForm.SourceComboBox = source
        ' Both the standard TextBox and the custom MyTextbox type are accepted, then cast to
        ' TextBox, so MyTextbox must derive from TextBox for the cast to succeed.
        If source.GetType.ToString = GetType(System.Windows.Forms.TextBox).ToString Or
            source.GetType.ToString = GetType(mySWTOOL.melraRel.myTextbox1.MyTextbox).ToString Then MainForm.SourceTextBox = CType(source, TextBox)

        MainForm.ShowInTaskbar = False

        ' Assigned even when Nothing, so a text box passed on an earlier call does not carry over
        ' to this one.
        MainForm.ExtraTextBox = extraTextBox

        MainForm.Mode = mode
        MainForm.Filter = filter
        MainForm.Caption = caption
        ' callerForm is ByRef but only read here.
        MainForm.CallerForm = callerForm
        MainForm.ShowDialog()
        MainForm.Close()
    End Sub
    ''' <summary>
    ''' On Cancel, ConverterPath keeps whatever it held and nothing is written. Every exception,
    ''' including file errors, is caught silently, so callers must check ConverterPath themselves.
    ''' </summary>
    Public Sub EnsureExecutablePath()
        Try
            ' The settings file name is appended straight to StartupPath with no separator added,
            ' so the string from StringTable decides where the file sits.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.ExecutablePathFile()) Then
                ConverterPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath & StringTable.ExecutablePathFile())
            End If

            ' The saved text is used unchanged, so a newline or trailing space in the settings
            ' file makes this check fail and the dialog appears again.
            If My.Computer.FileSystem.FileExists(ConverterPath) = False Then
                Dim dialog As OpenFileDialog
                dialog = New OpenFileDialog
                dialog.Title = StringTable.LoadString31111()
                dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                ' Any result other than Cancel is taken as a choice.
                If dialog.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then
                    ConverterPath = dialog.FileName
                    ' Append is False, so the file is overwritten with just the new path; on the
                    ' next run it is read back verbatim, and the prompt is skipped while the file
                    ' exists.
                    My.Computer.FileSystem.WriteAllText(Application.StartupPath & StringTable.ExecutablePathFile(), ConverterPath, False)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same read, check, prompt and save sequence as EnsureExecutablePath, applied to
    ''' SpreadsheetPath and its own settings file.
    ''' </summary>
    Public Sub EnsureLibraryPath()
        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.LibraryPathFile()) Then
                SpreadsheetPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath & StringTable.LibraryPathFile())
            End If
            If My.Computer.FileSystem.FileExists(SpreadsheetPath) = False Then
                Dim dialog As OpenFileDialog
                dialog = New OpenFileDialog
                dialog.Title = StringTable.LoadString31112()
                dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                If dialog.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then
                    SpreadsheetPath = dialog.FileName
                    My.Computer.FileSystem.WriteAllText(Application.StartupPath & StringTable.LibraryPathFile(), SpreadsheetPath, False)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same sequence for ToolPath, except that the dialog starts in a subfolder of Program Files.
    ''' </summary>
    Public Sub EnsureToolsPath()
        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.ToolsPathFile()) Then
                ToolPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath & StringTable.ToolsPathFile())
            End If
            If My.Computer.FileSystem.FileExists(ToolPath) = False Then
                Dim dialog As OpenFileDialog
                dialog = New OpenFileDialog
                dialog.Title = StringTable.LoadString31113()
                ' The suffix is joined without a separator, so it must bring its own leading one.
                dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & StringTable.LoadString31114()
                If dialog.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then
                    ToolPath = dialog.FileName
                    My.Computer.FileSystem.WriteAllText(Application.StartupPath & StringTable.ToolsPathFile(), ToolPath, False)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same sequence for AltToolPath, a module field that RefreshPaths also reloads from the same
    ''' settings file.
    ''' </summary>
    Public Sub EnsureDocumentPath()
        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.DocumentPathFile()) Then
                AltToolPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath & StringTable.DocumentPathFile())
            End If
            If My.Computer.FileSystem.FileExists(AltToolPath) = False Then
                Dim dialog As OpenFileDialog
                dialog = New OpenFileDialog
                dialog.Title = StringTable.LoadString31115()
                dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                If dialog.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then
                    AltToolPath = dialog.FileName
                    My.Computer.FileSystem.WriteAllText(Application.StartupPath & StringTable.DocumentPathFile(), AltToolPath, False)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs one query and reads only the first row of its result. The flags are cleared first, so a
    ''' failed or empty query leaves both False while ScoreGrid keeps its previous contents.
    ''' </summary>
    Public Sub LoadDatabaseValues()
        Try
            isReadOnly = False
            SecondFlag = False
            Db.Command = New OleDbCommand(StringTable.LoadString31116(), Db.Connection)
            Db.Reader = Db.Command.ExecuteReader
            Db.Reader.Read()
            ' Read is called before HasRows is tested; with no rows the whole block is skipped.
            If Db.Reader.HasRows Then
                ' One Try covers the whole grid, so a missing column stops filling at that cell.
                ' Cells before it keep their new values and cells after it keep their old ones,
                ' while the flags below are still read in their own Try blocks.
                Try
                    ' Column names come from consecutive string IDs: cell (r, c) uses ID 31117 + 7
                    ' × (r − 1) + (c − 1), so (2, 1) uses 31124 and (12, 7) uses 31200. Val turns
                    ' "12abc" into 12 and empty text into 0, and a fractional result is rounded
                    ' when stored as Integer.
                    ScoreGrid(1, 1) = Val(Db.Reader.Item(StringTable.LoadString31117()).ToString)
                    ScoreGrid(1, 2) = Val(Db.Reader.Item(StringTable.LoadString31118()).ToString)
                    ScoreGrid(1, 3) = Val(Db.Reader.Item(StringTable.LoadString31119()).ToString)
                    ScoreGrid(1, 4) = Val(Db.Reader.Item(StringTable.LoadString31120()).ToString)
                    ScoreGrid(1, 5) = Val(Db.Reader.Item(StringTable.LoadString31121()).ToString)
                    ScoreGrid(1, 6) = Val(Db.Reader.Item(StringTable.LoadString31122()).ToString)
                    ScoreGrid(1, 7) = Val(Db.Reader.Item(StringTable.LoadString31123()).ToString)

                    ScoreGrid(2, 1) = Val(Db.Reader.Item(StringTable.LoadString31124()).ToString)
                    ScoreGrid(2, 2) = Val(Db.Reader.Item(StringTable.LoadString31125()).ToString)
                    ScoreGrid(2, 3) = Val(Db.Reader.Item(StringTable.LoadString31126()).ToString)
                    ScoreGrid(2, 4) = Val(Db.Reader.Item(StringTable.LoadString31127()).ToString)
                    ScoreGrid(2, 5) = Val(Db.Reader.Item(StringTable.LoadString31128()).ToString)
                    ScoreGrid(2, 6) = Val(Db.Reader.Item(StringTable.LoadString31129()).ToString)
                    ScoreGrid(2, 7) = Val(Db.Reader.Item(StringTable.LoadString31130()).ToString)

                    ScoreGrid(3, 1) = Val(Db.Reader.Item(StringTable.LoadString31131()).ToString)
                    ScoreGrid(3, 2) = Val(Db.Reader.Item(StringTable.LoadString31132()).ToString)
                    ScoreGrid(3, 3) = Val(Db.Reader.Item(StringTable.LoadString31133()).ToString)
                    ScoreGrid(3, 4) = Val(Db.Reader.Item(StringTable.LoadString31134()).ToString)
                    ScoreGrid(3, 5) = Val(Db.Reader.Item(StringTable.LoadString31135()).ToString)
                    ScoreGrid(3, 6) = Val(Db.Reader.Item(StringTable.LoadString31136()).ToString)
                    ScoreGrid(3, 7) = Val(Db.Reader.Item(StringTable.LoadString31137()).ToString)

                    ScoreGrid(4, 1) = Val(Db.Reader.Item(StringTable.LoadString31138()).ToString)
                    ScoreGrid(4, 2) = Val(Db.Reader.Item(StringTable.LoadString31139()).ToString)
                    ScoreGrid(4, 3) = Val(Db.Reader.Item(StringTable.LoadString31140()).ToString)
                    ScoreGrid(4, 4) = Val(Db.Reader.Item(StringTable.LoadString31141()).ToString)
                    ScoreGrid(4, 5) = Val(Db.Reader.Item(StringTable.LoadString31142()).ToString)
                    ScoreGrid(4, 6) = Val(Db.Reader.Item(StringTable.LoadString31143()).ToString)
                    ScoreGrid(4, 7) = Val(Db.Reader.Item(StringTable.LoadString31144()).ToString)

                    ScoreGrid(5, 1) = Val(Db.Reader.Item(StringTable.LoadString31145()).ToString)
                    ScoreGrid(5, 2) = Val(Db.Reader.Item(StringTable.LoadString31146()).ToString)
                    ScoreGrid(5, 3) = Val(Db.Reader.Item(StringTable.LoadString31147()).ToString)
                    ScoreGrid(5, 4) = Val(Db.Reader.Item(StringTable.LoadString31148()).ToString)
                    ScoreGrid(5, 5) = Val(Db.Reader.Item(StringTable.LoadString31149()).ToString)
                    ScoreGrid(5, 6) = Val(Db.Reader.Item(StringTable.LoadString31150()).ToString)
                    ScoreGrid(5, 7) = Val(Db.Reader.Item(StringTable.LoadString31151()).ToString)

                    ScoreGrid(6, 1) = Val(Db.Reader.Item(StringTable.LoadString31152()).ToString)
                    ScoreGrid(6, 2) = Val(Db.Reader.Item(StringTable.LoadString31153()).ToString)
                    ScoreGrid(6, 3) = Val(Db.Reader.Item(StringTable.LoadString31154()).ToString)
                    ScoreGrid(6, 4) = Val(Db.Reader.Item(StringTable.LoadString31155()).ToString)
                    ScoreGrid(6, 5) = Val(Db.Reader.Item(StringTable.LoadString31156()).ToString)
                    ScoreGrid(6, 6) = Val(Db.Reader.Item(StringTable.LoadString31157()).ToString)
                    ScoreGrid(6, 7) = Val(Db.Reader.Item(StringTable.LoadString31158()).ToString)

                    ScoreGrid(7, 1) = Val(Db.Reader.Item(StringTable.LoadString31159()).ToString)
                    ScoreGrid(7, 2) = Val(Db.Reader.Item(StringTable.LoadString31160()).ToString)
                    ScoreGrid(7, 3) = Val(Db.Reader.Item(StringTable.LoadString31161()).ToString)
                    ScoreGrid(7, 4) = Val(Db.Reader.Item(StringTable.LoadString31162()).ToString)
                    ScoreGrid(7, 5) = Val(Db.Reader.Item(StringTable.LoadString31163()).ToString)
                    ScoreGrid(7, 6) = Val(Db.Reader.Item(StringTable.LoadString31164()).ToString)
                    ScoreGrid(7, 7) = Val(Db.Reader.Item(StringTable.LoadString31165()).ToString)

                    ScoreGrid(8, 1) = Val(Db.Reader.Item(StringTable.LoadString31166()).ToString)
                    ScoreGrid(8, 2) = Val(Db.Reader.Item(StringTable.LoadString31167()).ToString)
                    ScoreGrid(8, 3) = Val(Db.Reader.Item(StringTable.LoadString31168()).ToString)
                    ScoreGrid(8, 4) = Val(Db.Reader.Item(StringTable.LoadString31169()).ToString)
                    ScoreGrid(8, 5) = Val(Db.Reader.Item(StringTable.LoadString31170()).ToString)
                    ScoreGrid(8, 6) = Val(Db.Reader.Item(StringTable.LoadString31171()).ToString)
                    ScoreGrid(8, 7) = Val(Db.Reader.Item(StringTable.LoadString31172()).ToString)

                    ScoreGrid(9, 1) = Val(Db.Reader.Item(StringTable.LoadString31173()).ToString)
                    ScoreGrid(9, 2) = Val(Db.Reader.Item(StringTable.LoadString31174()).ToString)
                    ScoreGrid(9, 3) = Val(Db.Reader.Item(StringTable.LoadString31175()).ToString)
                    ScoreGrid(9, 4) = Val(Db.Reader.Item(StringTable.LoadString31176()).ToString)
                    ScoreGrid(9, 5) = Val(Db.Reader.Item(StringTable.LoadString31177()).ToString)
                    ScoreGrid(9, 6) = Val(Db.Reader.Item(StringTable.LoadString31178()).ToString)
                    ScoreGrid(9, 7) = Val(Db.Reader.Item(StringTable.LoadString31179()).ToString)

                    ScoreGrid(10, 1) = Val(Db.Reader.Item(StringTable.LoadString31180()).ToString)
                    ScoreGrid(10, 2) = Val(Db.Reader.Item(StringTable.LoadString31181()).ToString)
                    ScoreGrid(10, 3) = Val(Db.Reader.Item(StringTable.LoadString31182()).ToString)
                    ScoreGrid(10, 4) = Val(Db.Reader.Item(StringTable.LoadString31183()).ToString)
                    ScoreGrid(10, 5) = Val(Db.Reader.Item(StringTable.LoadString31184()).ToString)
                    ScoreGrid(10, 6) = Val(Db.Reader.Item(StringTable.LoadString31185()).ToString)
                    ScoreGrid(10, 7) = Val(Db.Reader.Item(StringTable.LoadString31186()).ToString)

                    ScoreGrid(11, 1) = Val(Db.Reader.Item(StringTable.LoadString31187()).ToString)
                    ScoreGrid(11, 2) = Val(Db.Reader.Item(StringTable.LoadString31188()).ToString)
                    ScoreGrid(11, 3) = Val(Db.Reader.Item(StringTable.LoadString31189()).ToString)
                    ScoreGrid(11, 4) = Val(Db.Reader.Item(StringTable.LoadString31190()).ToString)
                    ScoreGrid(11, 5) = Val(Db.Reader.Item(StringTable.LoadString31191()).ToString)
                    ScoreGrid(11, 6) = Val(Db.Reader.Item(StringTable.LoadString31192()).ToString)
                    ScoreGrid(11, 7) = Val(Db.Reader.Item(StringTable.LoadString31193()).ToString)

                    ScoreGrid(12, 1) = Val(Db.Reader.Item(StringTable.LoadString31194()).ToString)
                    ScoreGrid(12, 2) = Val(Db.Reader.Item(StringTable.LoadString31195()).ToString)
                    ScoreGrid(12, 3) = Val(Db.Reader.Item(StringTable.LoadString31196()).ToString)
                    ScoreGrid(12, 4) = Val(Db.Reader.Item(StringTable.LoadString31197()).ToString)
                    ScoreGrid(12, 5) = Val(Db.Reader.Item(StringTable.LoadString31198()).ToString)
                    ScoreGrid(12, 6) = Val(Db.Reader.Item(StringTable.LoadString31199()).ToString)
                    ScoreGrid(12, 7) = Val(Db.Reader.Item(StringTable.LoadString31200()).ToString)

                Catch
                End Try


                Try
                    ' Only a value equal to 1 sets the flag; "2" or "1.5" leave it False.
                    isReadOnly = IIf(Val(Db.Reader.Item(StringTable.CachedString14889()).ToString) = 1, True, False)
                Catch

                End Try

                Try
                    SecondFlag = IIf(Val(Db.Reader.Item(StringTable.LoadString31201()).ToString) = 1, True, False)
                Catch

                End Try

            End If



        Catch ex As Exception
            ' Err.Description gives the message of the exception just caught.
            MsgBox(Err.Description, vbCritical)
        End Try
        ' Placed after the Try block, so the command and reader are passed to fFreeOleObject
        ' whether the query succeeded or failed.
        fFreeOleObject(Db.Command, Db.Reader, Nothing)

    End Sub


    ''' <summary>
    ''' False maps to the GetString1102 label and True to the GetString1018 label.
    ''' </summary>
    Public Function SelectLabel(ByVal value As Boolean) As String
        Return IIf(value = False, StringTable.GetString1102(), StringTable.GetString1018())
    End Function
    ''' <summary>
    ''' Partial inverse of SelectLabel: only the False label gives False, and any other text,
    ''' including a blank one, gives True.
    ''' </summary>
    Public Function IsNonDefault(ByVal value As String) As Boolean
        Return IIf(value = StringTable.GetString1102(), False, True)
    End Function
    ''' <summary>
    ''' Text of length 0 or 1 comes back unchanged, so "a" stays lower case; "hELLO" becomes
    ''' "Hello". A Nothing argument throws on Length.
    ''' </summary>
    Public Function CapitalizeFirst(ByVal text As String) As String
        Dim result As String = text
        If text.Length > 1 Then result = UCase(Mid(text, 1, 1)) & LCase(Mid(text, 2))
        Return result
    End Function

    ''' <summary>
    ''' Reloads all four saved paths without prompting or checking that they exist. It has no Try,
    ''' so a read error reaches the caller, and a missing settings file leaves that field unchanged.
    ''' </summary>
    Public Sub RefreshPaths()
        If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.ExecutablePathFile()) Then
            ConverterPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath & StringTable.ExecutablePathFile())
        End If
        If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.ToolsPathFile()) Then
            ToolPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath & StringTable.ToolsPathFile())
        End If
        If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.DocumentPathFile()) Then
            AltToolPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath & StringTable.DocumentPathFile())
        End If
        If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.LibraryPathFile()) Then
            SpreadsheetPath = My.Computer.FileSystem.ReadAllText(Application.StartupPath & StringTable.LibraryPathFile())
        End If
    End Sub

    ''' <summary>
    ''' Tries up to three launch commands in a fixed order and stops at the first Shell call that
    ''' does not throw; if all fail, nothing is reported.
    ''' </summary>
    Public Sub LaunchFile(ByVal filePath As String, ByVal programPath As String, Optional ByVal style As AppWinStyle = AppWinStyle.MaximizedFocus)
        Dim launched As Boolean = False
        ' The existence check and the command use separate strings, so a change to the program
        ' location must update both.
        If My.Computer.FileSystem.FileExists(StringTable.LoadString31202()) Then
            Try
                Shell(StringTable.LoadString31203() & filePath & StringTable.LazyString1976(), style)
                launched = True
            Catch
            End Try
        End If
        ' Reached when the first program is absent or its Shell call threw.
        If launched = False Then

            If My.Computer.FileSystem.FileExists(StringTable.LoadString31204()) Then
                Try
                    Shell(StringTable.LoadString31205() & filePath & StringTable.LazyString1976(), style)
                    launched = True
                Catch
                End Try
            End If
        End If
        If launched = False Then
            ' Last resort is the caller's programPath, with OpenArgument placed between it and the
            ' quoted file path.
            If My.Computer.FileSystem.FileExists(programPath) Then
                Try
                    Shell(programPath & StringTable.OpenArgument() & filePath & StringTable.LazyString1976(), style)
                    launched = True
                Catch
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares the trimmed text with BlankText, so text made only of spaces counts as empty. On
    ''' failure it shows the message, moves focus to the box so the user can correct it, and returns
    ''' False.
    ''' </summary>
    Public Function ValidateRequired(ByRef textBox As TextBox, ByVal message As String) As Boolean
        Dim result As Boolean = True
        If textBox.Text.Trim = StringTable.BlankText() Then
            MsgBox(message, vbInformation)
            textBox.Focus()
            result = False
        End If
        Return result
    End Function
    ''' <summary>
    ''' Scans a fixed-width file from its last line to its first, so when several lines match, the
    ''' one nearest the top is written last and its values remain in TargetObject.
    ''' </summary>
    Public Sub ImportDatedRecords(ByVal dateText As String)
        Try
            If DateHelper.IsBlankDateValue(dateText) = False Then
                If My.Computer.FileSystem.FileExists(DataFolder & StringTable.LazyString26034()) Then
                    Dim lines() As String = IO.File.ReadAllLines(DataFolder & StringTable.LazyString26034())
                    Dim lastIndex As Integer = lines.Length - 1
                    For N As Integer = lastIndex To 0 Step -1
                        ' Lines of 60 characters or fewer are skipped; the layout is a
                        ' 10-character first date at column 1, a 10-character second date at
                        ' column 12, then 8-character fields at columns 23, 32, 41, 50 and 59.
                        If lines(N).Length > 60 Then
                            Dim isMatch As Boolean = False
                            ' A blank first date leaves isMatch False, so such a line never
                            ' matches.
                            If Mid(lines(N), 1, 10).Trim <> StringTable.BlankText() Then
                                isMatch = IIf(mySWTOOL.melraRel.ToolModule.GetDateDifference(Mid(lines(N), 1, 10).Trim, dateText, False) >= 0, True, False)
                            End If
                            If isMatch = True Then
                                ' A blank second date skips this test, leaving the line open-ended
                                ' and still matching.
                                If Mid(lines(N), 12, 10).Trim <> StringTable.BlankText() Then
                                    isMatch = IIf(mySWTOOL.melraRel.ToolModule.GetDateDifference(dateText, Mid(lines(N), 12, 10).Trim, False) >= 0, True, False)
                                End If
                            End If
                            If isMatch = True Then
                                ' Mid does not fail past the end of the string, so a 61-character
                                ' line gives only three characters for the field at column 59.
                                TargetObject(RecordDateKey) = Mid(lines(N), 1, 10).Trim
                                TargetObject(StartTimeKey) = Mid(lines(N), 23, 8).Trim
                                TargetObject(EndTimeKey) = Mid(lines(N), 32, 8).Trim
                                TargetObject(BreakKey) = Mid(lines(N), 41, 8).Trim
                                TargetObject(ResumeKey) = Mid(lines(N), 50, 8).Trim
                                TargetObject(TotalKey) = Mid(lines(N), 59, 8).Trim
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' Any error, such as an unreadable file or a failed date comparison, ends the scan and
            ' is shown without an icon.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' A numeric key is used directly as the index and any other key is resolved through
    ''' FindItemIndex. An index of -1 or below returns BlankText; "1.5" rounds to index 2, and an
    ''' index past the end is caught and also returns BlankText.
    ''' </summary>
    Public Function LookupValue(ByVal key As String) As String
        Dim result As String = StringTable.BlankText()
        Try
            Dim index As Integer = 0
            If IsNumeric(key) = True Then
                index = CInt(key)
            Else
                index = FindItemIndex(key)
            End If
            If index > -1 Then
                result = ValueList(index)
            End If

        Catch
        End Try

        Return result
    End Function

End Module
End Namespace
