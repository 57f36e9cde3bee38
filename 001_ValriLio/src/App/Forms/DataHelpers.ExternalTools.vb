' Maps command keys to display text, reads one OleDb row into an array ordered by the query's
' column list, toggles groups of controls, parses a two-digit number out of a code, builds archive
' paths, and opens files in external programs. Three of the launchers share one pattern with the
' tool-path fields and their cache files: a loader fills the path, and if that path is not an
' existing file the cache file is deleted and the loader runs again, so the user can pick the
' program anew. LaunchToolWithClipboard can then type text into the started program through
' SendKeystrokes, which flips Caps Lock with keybd_event. Nearly every failure is swallowed, so
' callers get default values rather than exceptions.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Localization


Namespace App.Forms
Partial Module DataHelpers

    ''' <summary>
    ''' Keyboard
    ''' </summary>
    <DllImport("user32", EntryPoint:="keybd_event", CharSet:=CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)>
    Private Sub KeybdEvent(ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)

    End Sub

    Public ReadOnly SyncRoot2 As Object
    ''' <summary>
    ''' Launched by RunPrimaryTool only when, after LoadCachedText runs, it is not blank.
    ''' </summary>
    Public PrimaryToolPath As String
    ''' <summary>
    ''' File that remembers the program picked in SelectToolPath; deleting it makes the next
    ''' SelectToolPath call show the file dialog again.
    ''' </summary>
    Public ToolPathCacheFile As String
    ''' <summary>
    ''' Deleted by OpenWithConverter when ConverterPath does not point to an existing file, before
    ''' LoadOrPickSecondPath runs a second time.
    ''' </summary>
    Public ConverterCacheFile As String
    ''' <summary>
    ''' Deleted by OpenWithAltTool when AltToolPath does not point to an existing file, before
    ''' LoadOrPickThirdPath runs a second time.
    ''' </summary>
    Public AltToolCacheFile As String

    ''' <summary>
    ''' Fixed key-to-text table done as a Select Case; a key with no case, or any exception, gives
    ''' StringTable.A. The value is a String even though the declared return type is Object.
    ''' </summary>
    Public Function LookupCommandText(key As String) As Object
        Dim result As String = StringTable.A
        Try
            Select Case key
                Case StringTable.GetString4785 : result = StringTable.GetCachedText12664
                Case StringTable.GetString4786 : result = StringTable.GetCachedText12663
                Case StringTable.GetString4787 : result = StringTable.GetCachedText12674
                Case StringTable.GetString4788 : result = StringTable.GetCachedText12687
                Case StringTable.GetString4789 : result = StringTable.GetCachedText12682
                Case StringTable.GetString4790 : result = StringTable.GetCachedText12662
                Case StringTable.GetString4791 : result = StringTable.TextEntry17394
                Case StringTable.GetString4792 : result = StringTable.GetCachedText12675
                Case StringTable.GetString4793 : result = StringTable.GetCachedText12679
                Case StringTable.aPd : result = StringTable.GetCachedText12660
                Case StringTable.GetString4794 : result = StringTable.GetCachedText12676
                Case StringTable.GetString4045 : result = StringTable.GetCachedText12658
                Case StringTable.GetString9182 : result = StringTable.GetCachedText12672
                Case StringTable.StringAt27774 : result = StringTable.GetCachedText12669
                Case StringTable.aPE : result = StringTable.GetCachedText12671
                Case StringTable.Text30840 : result = StringTable.GetCachedText12678
                Case StringTable.GetString14016 : result = StringTable.GetCachedText12670
                Case StringTable.GetString4046 : result = StringTable.GetCachedText12659
                Case StringTable.StringAt27775 : result = StringTable.GetCachedText12680
                Case StringTable.GetString4795 : result = StringTable.GetCachedText12683
                Case StringTable.Text30836 : result = StringTable.TextEntry17395
                Case StringTable.GetString9183 : result = StringTable.GetCachedText12681
                Case StringTable.Text30834 : result = StringTable.GetCachedText12667
                Case StringTable.Text30832 : result = StringTable.CachedString649
                Case StringTable.LookupString28493 : result = StringTable.GetCachedText12689
                Case StringTable.Text30831 : result = StringTable.GetCachedText12688
                Case StringTable.Text30835 : result = StringTable.GetCachedText12668
                Case StringTable.LookupString17215 : result = StringTable.GetCachedText12665
                Case StringTable.StringAt6565 : result = StringTable.GetCachedText12661
                Case StringTable.LookupString17216 : result = StringTable.TextEntry17396
                Case StringTable.Text30833 : result = StringTable.GetCachedText12666
                Case StringTable.Text30838 : result = StringTable.GetCachedText12677
                Case StringTable.Text30837 : result = StringTable.GetCachedText12691
                Case StringTable.Text30829 : result = StringTable.GetCachedText12686
                Case StringTable.Text30839 : result = StringTable.GetCachedText12684
                Case StringTable.Text30830 : result = StringTable.GetCachedText12657
                Case StringTable.Text30841 : result = StringTable.TextEntry17399
            End Select
        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Column names come from the SQL text itself, so the array lines up with the SELECT list order
    ''' and not with the reader's ordinals. Only the first row is read; if there is no row the
    ''' elements stay Nothing, and a column the reader cannot supply becomes StringTable.A. The
    ''' connection must already be open for ExecuteReader to work.
    ''' </summary>
    Public Function ReadRowToArray(ByRef connection As OleDb.OleDbConnection, commandText As String, Optional flag As Boolean = True) As Object
        Dim values As Object = Nothing
        Dim command As OleDb.OleDbCommand = Nothing
        Dim reader As OleDb.OleDbDataReader = Nothing

        Dim columns() As String = Nothing
        Try
            ' Skips the first six characters and stops at the marker LoadString31233. Example:
            ' with the marker at zero-based index 20, Mid takes 15 characters from position 7
            ' (zero-based 6 to 20), then Trim and Split on commas. If the marker is missing the
            ' length is -6, Mid throws, and the function returns Nothing.
            columns = Mid(commandText, 7, commandText.ToUpper.IndexOf(StringTable.LoadString31233) - 5).Trim.Split(",")
            values = New Object(columns.Length - 1) {}
            Try
                command = New OleDb.OleDbCommand(commandText, connection)
                reader = command.ExecuteReader
                ' HasRows is checked after Read, so an empty result skips the fill loop.
                reader.Read()
                If reader.HasRows Then
                    For i = 0 To columns.Length - 1
                        Try
                            values(i) = reader(columns(i).Trim)
                        Catch
                            values(i) = StringTable.A
                        End Try
                    Next
                End If
            Catch
            End Try
            command.Dispose()
            reader.Close()
        Catch
        End Try
        Return values
    End Function

    ''' <summary>
    ''' The four showButton controls and any optional controls passed in follow show, while the two
    ''' hide buttons take the opposite state, so one call switches between two modes of a form.
    ''' Optional controls left as Nothing are skipped.
    ''' </summary>
    Public Sub SetControlsVisible(show As Boolean, showButton1 As Button, showButton2 As Button, showButton3 As Button, showButton4 As Button, hideButton1 As Button, hideButton2 As Button, Optional captionLabel As Label = Nothing, Optional inputBox As TextBox = Nothing, Optional extraLabel As Label = Nothing, Optional extraButton1 As Button = Nothing, Optional extraButton2 As Button = Nothing)
        showButton1.Visible = show
        showButton2.Visible = show
        showButton3.Visible = show
        showButton4.Visible = show
        hideButton1.Visible = Not show
        hideButton2.Visible = Not show
        If Not IsNothing(captionLabel) Then captionLabel.Visible = show
        If Not IsNothing(inputBox) Then inputBox.Visible = show
        Try
            If Not IsNothing(extraLabel) Then extraLabel.Visible = show
            If Not IsNothing(extraButton1) Then extraButton1.Visible = show
            If Not IsNothing(extraButton2) Then extraButton2.Visible = show
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reads two characters at position 4, or at position 5 when fromFifth is set, and converts
    ''' them with Val. Example: "AB-12X" gives Mid(code, 4, 2) = "12", so the result is 12.
    ''' Non-numeric text gives 0, and a Nothing code makes Trim throw, which is caught, so it also
    ''' gives 0.
    ''' </summary>
    Public Function ParseCodeSegment(Optional code As String = "", Optional fromFifth As Boolean = False) As Integer
        Dim segment As Integer = 0
        Try
            If code.Trim <> StringTable.A Then
                If Not fromFifth Then
                    segment = Val(Mid(code, 4, 2))
                Else
                    segment = Val(Mid(code, 5, 2))
                End If

            End If
        Catch
        End Try

        Return segment
    End Function

    ''' <summary>
    ''' Val turns the looked-up value into a Double, and comparing it with Nothing means comparing
    ''' it with 0. So a zero, empty or non-numeric result gives False. If the lookup throws, the
    ''' result stays True.
    ''' </summary>
    Public Function HasConfiguredValue(id As Integer) As Boolean
        Dim configured As Boolean = True
        Try
            If Val(A(Db.connectionString, StringTable.LoadString31234 & id & StringTable.LoadString31235 & id, False)) = Nothing Then
                configured = False
            End If
        Catch
        End Try
        Return configured
    End Function

    ''' <summary>
    ''' The grid's last column holds the id for each row. Rows whose id equals firstId or secondId
    ''' get columnName filled from a per-id query, and other rows are left alone. When the two ids
    ''' are equal only the first case runs. An exception stops the loop, leaving the later rows
    ''' unfilled.
    ''' </summary>
    Public Sub FillGridValues(ByRef grid As DataGridView, firstId As Integer, secondId As Integer, Optional columnName As String = "DgPCLBAL")
        Try
            For i = 0 To grid.RowCount - 1
                Select Case grid.Item(grid.ColumnCount - 1, i).Value
                    Case firstId
                        grid.Item(columnName, i).Value = A(Db.connectionString, StringTable.CachedString28040 & firstId, False)
                    Case secondId
                        grid.Item(columnName, i).Value = A(Db.connectionString, StringTable.CachedString28040 & secondId, False)
                End Select
            Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Builds a path under ArchiveRoot. By default it is ArchiveRoot, separator, id, plus an
    ''' optional separator and suffixId. Kind 2 instead uses StringTable.dtY with parentId, then an
    ''' optional subId. parentId is looked up only when kind is looked up too, so a caller passing
    ''' kind 2 must also pass parentId, or -1 goes into the path.
    ''' </summary>
    Public Function BuildIndexKey(id As Integer, Optional kind As Integer = -1, Optional parentId As Integer = -1, Optional suffixId As Integer = -1, Optional subId As Integer = -1) As Object
        Dim path As String = ArchiveRoot & StringTable.GetString1043 & id
        Try
            If kind = -1 Then
                kind = A(Accessor.connectionString, StringTable.GetStringSlot2321 & id, False)
                If kind = 2 And parentId = -1 Then parentId = A(Accessor.connectionString, StringTable.LoadString31236 & id, False)
            End If
            If kind = 2 Then
                ' Example for kind 2 with id 5, parentId 7, suffixId 3 and subId left at -1: subId
                ' becomes 5, giving ArchiveRoot & dtY & "7", then separator "5", then separator
                ' "3".
                If subId = -1 And suffixId > 0 Then subId = id
                path = ArchiveRoot & StringTable.dtY & parentId
                path += IIf(subId > 0, StringTable.GetString1043 & subId, StringTable.A)
            Else

            End If
            ' Added for every kind, so a positive suffixId always comes last.
            path += IIf(suffixId > 0, StringTable.GetString1043 & suffixId, StringTable.A)
        Catch

        End Try
        Return path
    End Function

    Public Sub LaunchToolWithClipboard(filePath As String, Optional keys As String = "", Optional wait As Boolean = True, Optional lowerCase As Boolean = True)
        If My.Computer.FileSystem.FileExists(filePath) Then
            SelectToolPath()
            If My.Computer.FileSystem.FileExists(ToolPath) Then
                ' With wait True, Shell returns only after the program exits or 100000 ms pass, so
                ' the keystrokes or clipboard text below follow that point; with wait False they
                ' follow at once.
                Shell(StringTable.LazyString1976 & ToolPath & StringTable.LazyString1979 & filePath & StringTable.LazyString1976, AppWinStyle.MaximizedFocus, wait, 100000)
                If keys <> StringTable.A Then
                    SendKeystrokes(keys, lowerCase)
                Else
                    Try
                        If lowerCase Then
                            ' With no keys given, the text is ErrorText (lowered or raised to
                            ' match lowerCase) followed by GroupCode with three substrings
                            ' removed, and it goes only to the clipboard; nothing is typed.
                            keys = ReportExporter.ErrorText.ToLower() & ReportExporter.GroupCode.Replace(StringTable.GetString1125, StringTable.A).Replace(StringTable.CachedText1480, StringTable.A).Replace(StringTable.CachedText1457, StringTable.A)
                        Else
                            keys = ReportExporter.ErrorText.ToUpper() & ReportExporter.GroupCode.Replace(StringTable.GetString1125, StringTable.A).Replace(StringTable.CachedText1480, StringTable.A).Replace(StringTable.CachedText1457, StringTable.A)
                        End If

                        My.Computer.Clipboard.Clear()
                        My.Computer.Clipboard.SetText(keys, TextDataFormat.Text)

                    Catch
                    End Try

                End If

            Else

                ' The cached program is gone, so the cache is dropped to force a new pick. This
                ' retry never waits and sends no keys.
                Try
                    If My.Computer.FileSystem.FileExists(ToolPathCacheFile) Then My.Computer.FileSystem.DeleteFile(ToolPathCacheFile)
                Catch
                End Try
                SelectToolPath()
                If My.Computer.FileSystem.FileExists(ToolPath) Then
                    Shell(StringTable.LazyString1976 & ToolPath & StringTable.LazyString1979 & filePath & StringTable.LazyString1976, AppWinStyle.MaximizedFocus, False)
                End If
            End If
        Else
            MsgBox(StringTable.LoadString31237)
        End If
    End Sub

    ''' <summary>
    ''' 20 is the Windows virtual-key code for Caps Lock, and flag 2 marks a key release, so each
    ''' pair of KeybdEvent calls presses and releases it once, flipping its state. Caps Lock is set
    ''' off for lower case and on otherwise, then restored after typing when it was changed. The
    ''' sleeps give the system time to apply the toggle before SendKeys runs.
    ''' </summary>
    Public Sub SendKeystrokes(ByVal text As String, Optional lowerCase As Boolean = True)
        Dim capsToggled As Boolean = False
        Threading.Thread.Sleep(10)
        My.Computer.Clipboard.Clear()
        If lowerCase Then
            If My.Computer.Keyboard.CapsLock Then
                capsToggled = True
                KeybdEvent(20, 0, 0, 0)
                KeybdEvent(20, 0, 2, 0)
                Threading.Thread.Sleep(50)
            End If
            My.Computer.Keyboard.SendKeys(text.ToLower)
        Else
            If Not My.Computer.Keyboard.CapsLock Then
                capsToggled = True
                KeybdEvent(20, 0, 0, 0)
                KeybdEvent(20, 0, 2, 0)
                Threading.Thread.Sleep(50)

            End If
            My.Computer.Keyboard.SendKeys(text)
        End If
        Threading.Thread.Sleep(50)
        ' LoadString31238 is sent as a separate SendKeys call after the text, before Caps Lock is
        ' restored.
        My.Computer.Keyboard.SendKeys(StringTable.LoadString31238)
        If capsToggled Then
            KeybdEvent(20, 0, 0, 0)
            KeybdEvent(20, 0, 2, 0)
        End If
        ' The typed text also ends up on the clipboard; on failure the copy is tried once more
        ' with an explicit Text format, and a second failure is ignored. Note that the upper-case
        ' branch copies text.ToUpper even though it typed text unchanged.
        Try
            If lowerCase Then
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(text.ToLower)
            Else
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(text.ToUpper)
            End If

        Catch
            Try
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(If(lowerCase, text.ToLower, text.ToUpper), TextDataFormat.Text)
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Same retry pattern as OpenWithConverter, but using AltToolPath, which is quoted in the
    ''' command line.
    ''' </summary>
    Public Sub OpenWithAltTool(filePath As String)
        If My.Computer.FileSystem.FileExists(filePath) Then
            LoadOrPickThirdPath()
            If My.Computer.FileSystem.FileExists(AltToolPath) Then
                Shell((StringTable.LazyString1976 & AltToolPath & StringTable.LazyString1979 & filePath & StringTable.LazyString1976), AppWinStyle.MaximizedFocus, False)
            Else
                Try
                    If My.Computer.FileSystem.FileExists(AltToolCacheFile) Then My.Computer.FileSystem.DeleteFile(AltToolCacheFile)
                Catch
                End Try
                LoadOrPickThirdPath()
                If My.Computer.FileSystem.FileExists(AltToolPath) Then
                    Shell((StringTable.LazyString1976 & AltToolPath & StringTable.LazyString1979 & filePath & StringTable.LazyString1976), AppWinStyle.MaximizedFocus, False)
                End If
            End If
        Else
            MsgBox(StringTable.LoadString31237)
        End If
    End Sub

    ''' <summary>
    ''' The converter path is not wrapped in quotes, unlike the other launchers; StringTable.Csv
    ''' sits between it and the file path.
    ''' </summary>
    Public Sub OpenWithConverter(filePath As String)
        If My.Computer.FileSystem.FileExists(filePath) Then
            LoadOrPickSecondPath()
            If My.Computer.FileSystem.FileExists(ConverterPath) Then
                Shell((ConverterPath & StringTable.Csv & filePath & StringTable.LazyString1976), AppWinStyle.MaximizedFocus, False)
            Else
                Try
                    If My.Computer.FileSystem.FileExists(ConverterCacheFile) Then My.Computer.FileSystem.DeleteFile(ConverterCacheFile)
                Catch
                End Try
                LoadOrPickSecondPath()
                If My.Computer.FileSystem.FileExists(ConverterPath) Then
                    Shell((ConverterPath & StringTable.Csv & filePath & StringTable.LazyString1976), AppWinStyle.MaximizedFocus, False)
                End If
            End If
        Else
            MsgBox(StringTable.LoadString31237)
        End If
    End Sub

    Public Sub RunConversion(filePath As String)
        ' Takes AltToolPath up to and including its last separator and appends LoadString31239, so
        ' the helper program is expected next to the alternate tool. With no separator,
        ' Substring(0, 0) leaves just LoadString31239.
        Dim toolCommand As String = AltToolPath.Substring(0, AltToolPath.LastIndexOf(StringTable.GetString1043) + 1) & StringTable.LoadString31239

        If My.Computer.FileSystem.FileExists(filePath) Then
            ' A zero-length file is skipped with no message.
            If My.Computer.FileSystem.GetFileInfo(filePath).Length > 0 Then
                If My.Computer.FileSystem.FileExists(filePath) Then
                    Shell((toolCommand & StringTable.LoadString31240 & filePath & StringTable.LazyString1976), AppWinStyle.MaximizedFocus, False)
                Else
                    MsgBox(StringTable.LoadString31241)
                End If

            End If
        Else
            MsgBox(StringTable.LoadString31242)
        End If

    End Sub

    ''' <summary>
    ''' Does nothing when enabled is False or the file is missing. Unlike the other launchers, a
    ''' blank PrimaryToolPath makes it skip the launch without re-prompting, and any exception is
    ''' swallowed.
    ''' </summary>
    Public Sub RunPrimaryTool(filePath As String, Optional flag As Boolean = False, Optional index As Integer = -1, Optional enabled As Boolean = True)
        If enabled Then
            If My.Computer.FileSystem.FileExists(filePath) Then
                Try
                    LoadCachedText()
                    If PrimaryToolPath.Trim <> StringTable.A Then
                        Shell((StringTable.LazyString1976 & PrimaryToolPath & StringTable.LazyString1979 & filePath & StringTable.LazyString1976), AppWinStyle.MaximizedFocus, False)
                    End If

                Catch
                End Try
                Exit Sub
            Else
            End If
        End If
    End Sub

    Public Sub SelectToolPath()

        Try

            ' The cache file decides everything: if it exists its text becomes ToolPath and no
            ' dialog appears; if not, the user picks a program.
            If Not My.Computer.FileSystem.FileExists(ToolPathCacheFile) Then

                Dim dialog As New OpenFileDialog

                dialog.Title = StringTable.LoadString31243
                ' The dialog starts in the LoadString31114 folder under Program Files when that
                ' folder exists, otherwise in Program Files itself.
                If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & StringTable.LoadString31114) Then
                    dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & StringTable.LoadString31114
                Else
                    dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                End If

                ' Cancel or a blank name leaves ToolPath unchanged and writes no cache, so the
                ' next call shows the dialog again.
                If dialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    If dialog.FileName.Trim <> StringTable.A Then
                        ToolPath = dialog.FileName.Trim
                        ' Overwrites the cache (append is False), so it holds only the latest
                        ' choice.
                        My.Computer.FileSystem.WriteAllText(ToolPathCacheFile, ToolPath, False)
                    End If

                End If

            Else
                ToolPath = My.Computer.FileSystem.ReadAllText(ToolPathCacheFile)

            End If

        Catch

        End Try
    End Sub
End Module
End Namespace
