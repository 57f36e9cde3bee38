' Implements the editor form's toolbar behaviour: saving layout settings to a line-indexed text
' file, exporting the open document and passing it to an external converter, zooming the embedded
' preview browser, and showing option-dependent tooltips and panels. LoadSettings and SaveSettings
' share one file format, in which each value starts after a key padded to 25 characters, and the
' checked mode radio decides which lines are written. SaveDocument and OpenInExternalViewer follow
' the same path: derive a base name from FilePathBox, read or clean the content, confirm any
' overwrite, write the file, then start the converter with Shell. RunSelectedAction dispatches to
' a single handler according to the first checked option. The zoom handlers keep _zoomLevel and
' push it to the browser through ApplyZoom.
Imports System.Reflection
Imports DataEntry
Imports Localization
Imports Reports

Namespace App.Forms
Partial Public Class EditorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Command identifiers passed to the browser's late-bound command call in ApplyZoom; only Zoom
    ''' is used there.
    ''' </summary>
    Private Enum WebBrowserCommand As Integer
        Zoom = 63
        ZoomAlternate = 50
    End Enum

    ''' <summary>
    ''' Execution options for the same call; ApplyZoom passes DontPromptUser.
    ''' </summary>
    Private Enum ExecOption As Integer
        DoDefault = 0
        PromptUser = 1
        DontPromptUser = 2
        ShowHelp = 3
    End Enum

    ''' <summary>
    ''' Current zoom percentage; it starts at the Integer default of 0 and only ZoomIn and ZoomOut
    ''' change it, each of which also pushes it to the browser.
    ''' </summary>
    Private _zoomLevel As Integer

    Private Sub LoadSettings()
        If Not My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.StringAt27660()) Then Exit Sub
        Dim File() As String = IO.File.ReadAllLines(DataHelpers.ArchiveRoot & StringTable.StringAt27660())
        Dim i As Integer = 1
        _rightMargin = CInt(File(i).Substring(25, File(i).Length - 25))

        i += 1
        _bottomMargin2 = CInt(File(i).Substring(25, File(i).Length - 25))
        i += 1
        _columnCount = CInt(File(i).Substring(25, File(i).Length - 25))

        i += 1
        _customerName = File(i).Substring(25, File(i).Length - 25)

        i += 1
        ' A stored value of 0 turns auto-fit on and any other number turns it off; SaveSettings
        ' writes 0 when GetAcceptCheckBox is checked and 1 otherwise.
        _autoFit = IIf(CDbl(File(i).Substring(25, File(i).Length - 25)) = 0.0, True, False)

        i += 2
        _companyName = File(i).Substring(25, File(i).Length - 25)
        i += 1
        _bottomMargin = CInt(File(i).Substring(25, File(i).Length - 25))
        i += 1
        _fontSize = CInt(File(i).Substring(25, File(i).Length - 25))
        i += 1
        _copyCount = CInt(File(i).Substring(25, File(i).Length - 25))
        i += 1
        Select Case CInt(File(i).Substring(25, File(i).Length - 25))
            Case 0 : FirstModeRadio.Checked = True
            Case 1 : SecondModeRadio.Checked = True
            Case Else : ThirdModeRadio.Checked = True
        End Select
        Try
            i += 2
            Summary = File(i).Substring(25, File(i).Length - 25)
        Catch ex As Exception
            Summary = StringTable.EmptyText()
        End Try
    End Sub

    ''' <summary>
    ''' Brings the toolbar forward and flashes a 4 ms tooltip on each mode radio. It then focuses
    ''' whichever radio is checked and, in the non-full version, disables or hides the extra
    ''' options.
    ''' </summary>
    Public Sub InitializeToolbar()
        ToolbarPanel.BringToFront()
        Dim firstTip As New ToolTip
        Dim secondTip As New ToolTip
        Dim thirdTip As New ToolTip
        firstTip.Show(StringTable.LazyStringAt32068(), FirstModeRadio, 4)
        secondTip.Show(StringTable.LazyStringAt32069(), SecondModeRadio, 4)
        thirdTip.Show(StringTable.LazyStringAt32070(), ThirdModeRadio, 4)
        If FirstModeRadio.Checked Then FirstModeRadio.Focus()
        If SecondModeRadio.Checked Then SecondModeRadio.Focus()
        If ThirdModeRadio.Checked Then ThirdModeRadio.Focus()
        If Not ReportHelpers.IsFullVersion Then
            GetOptionFive.Enabled = False
            GetOptionFour.Enabled = False
            GetOptionEight.Enabled = False
            GetOptionSix.Enabled = False
            GetModeCombo.Enabled = False
            GetCloseButton.Visible = False
            GetHelpButton.Visible = False
        End If
    End Sub

    Private Sub ShowPageSetup(sender As Object, e As EventArgs)
        PreviewBrowser.ShowPageSetupDialog()
    End Sub

    Private Sub ShowPrint(sender As Object, e As EventArgs)
        PreviewBrowser.ShowPrintDialog()
    End Sub

    ''' <summary>
    ''' Exports the document named in FilePathBox into a folder under CurrentPath and starts the
    ''' external converter on it. The written content is either the raw file or, in the modes tested
    ''' below, the cleaned text from ReadAndCleanText; in both cases the string form of
    ''' ReportHelpers.DefaultSlot is replaced. Any exception is shown in a message box instead of
    ''' propagating.
    ''' </summary>
    Private Sub SaveDocument(sender As Object, e As EventArgs)
        Try
            Dim targetFile As String = StringTable.EmptyText()
            If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.CurrentPath & StringTable.LazyStringAt32071()) Then My.Computer.FileSystem.CreateDirectory(DataHelpers.CurrentPath & StringTable.LazyStringAt32071())
            ' pos is the zero-based index of the last separator while Mid is one-based, so
            ' starting at pos + 2 takes everything after the separator. For example, with the
            ' separator at index 4 of a 12-character path, Mid starts at 6 and takes 7 characters.
            ' If the separator is absent, pos is -1 and the whole text is kept.
            Dim pos As Integer = FilePathBox.Text.LastIndexOf(StringTable.GetString1043())
            Dim fileName As String = Mid(FilePathBox.Text, pos + 2, FilePathBox.Text.Length - pos - 1)
            ' When a mode is chosen, the name is cut before the last occurrence of a marker,
            ' because Mid(…, 1, pos) keeps only the pos characters that precede it.
            If GetModeCombo.Text.Trim() <> StringTable.EmptyText() Then
                pos = fileName.LastIndexOf(StringTable.CachedText1457())
                fileName = Mid(fileName, 1, pos)
            End If
            Dim content As String = My.Computer.FileSystem.ReadAllText(FilePathBox.Text)
            ' And binds tighter than Or, so cleaning applies when the first mode is on without the
            ' accept box, or whenever the second mode is on.
            If FirstModeRadio.Checked And Not GetAcceptCheckBox.Checked Or SecondModeRadio.Checked Then content = ReadAndCleanText(FilePathBox.Text)
            Dim replacement As String = StringTable.LazyStringAt32072()
            content = content.Replace(CStr(ReportHelpers.DefaultSlot), replacement)
            targetFile = DataHelpers.CurrentPath & StringTable.LazyStringAt32073() & fileName & StringTable.LookupString16620()
            If My.Computer.FileSystem.FileExists(targetFile) Then
                If MsgBox(targetFile & StringTable.LazyStringAt32074(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                    ' On overwrite, the prepared content is written.
                    My.Computer.FileSystem.WriteAllText(targetFile, content, False)
                Else
                    ' Declining the overwrite keeps the existing file and also skips launching the
                    ' converter.
                    Exit Sub
                End If
            Else
                My.Computer.FileSystem.WriteAllText(targetFile, content, False)
            End If
            ' The converter starts only if both it and the written file exist. Shell is called
            ' without waiting, so the export returns while the converter is still running.
            If My.Computer.FileSystem.FileExists(DataHelpers.ConverterPath) Then
                If My.Computer.FileSystem.FileExists(targetFile) Then Shell(DataHelpers.ConverterPath & StringTable.ConverterArguments() & targetFile & StringTable.LazyString1976(), AppWinStyle.NormalFocus, False, -1)
            Else
                MsgBox(StringTable.LazyStringAt32075(), MsgBoxStyle.OkOnly)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Calls the handler for the first checked option in this fixed order, passing the option as
    ''' sender and no event arguments; if no option is checked, nothing runs.
    ''' </summary>
    Public Sub RunSelectedAction()
        If GetOptionSeven.Checked Then
            HandlePrintClick(GetOptionSeven, Nothing)
        ElseIf GetOptionFive.Checked Then
            HandlePrintPreviewClick(GetOptionFive, Nothing)
        ElseIf GetOptionSix.Checked Then
            OnInsertHeaderClick(GetOptionSix, Nothing)
        ElseIf GetOptionFour.Checked Then
            OnFindReplaceOpened(GetOptionFour, Nothing)
        ElseIf GetOptionEight.Checked Then
            OnSaveAsClick(GetOptionEight, Nothing)
        ElseIf ClickRadio.Checked Then
            OpenInExternalViewer()
        ElseIf MouseClickRadio.Checked Then
            ProcessDocument(FilePathBox.Text, True)
        ElseIf GetOptionNine.Checked Then
            OnCancelClick(GetOptionNine, Nothing)
        End If
    End Sub

    Private Sub HandleMouseClick(sender As Object, e As MouseEventArgs)
        RunSelectedAction()
    End Sub

    Private Sub OnShowTooltipClicked(sender As Object, e As EventArgs)
        ShowTooltip(sender)
    End Sub

    Private _clickTip As ToolTip

    ''' <summary>
    ''' Reuses one lazily created ToolTip for every control, so repeated clicks share a single
    ''' instance. The control's name is read late-bound and passed to a public static Strings method
    ''' invoked by name. The result selects one of eight texts, and an unmatched result shows empty
    ''' text for one second.
    ''' </summary>
    Public Sub ShowTooltip(ByRef target As Object)
        If _clickTip Is Nothing Then _clickTip = New ToolTip
        Dim tip As ToolTip = _clickTip
        Dim text As String = StringTable.EmptyText()
        tip.SetToolTip(target, StringTable.EmptyText())
        Dim nameValue As Object = CallByName(target, StringTable.ControlNameProperty(), CallType.Get)
        Dim kind As Object = GetType(Strings).InvokeMember(StringTable.GetStringSlot2617(), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {nameValue})
        Select Case kind
            Case StringTable.LazyStringAt32076()
                text = StringTable.LazyStringAt32077()
            Case StringTable.LazyStringAt32078()
                text = StringTable.LazyStringAt32079()
            Case StringTable.LazyStringAt32080()
                text = StringTable.LazyStringAt32081()
            Case StringTable.LazyStringAt32082()
                text = StringTable.LazyStringAt32083()
            Case StringTable.LazyStringAt32084()
                text = StringTable.LazyStringAt32085()
            Case StringTable.LazyStringAt32086()
                text = StringTable.LazyStringAt32087()
            Case StringTable.LazyStringAt32088()
                text = StringTable.LazyStringAt32089()
            Case StringTable.LazyStringAt32090()
                text = StringTable.LazyStringAt32091()
        End Select
        tip.Show(text, target, 1000)
    End Sub

    Private Sub SaveSettings()
        If OptionCheck.Checked Then
            Try
                If My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.StringAt27660()) Then
                    Dim File() As String = IO.File.ReadAllLines(DataHelpers.ArchiveRoot & StringTable.StringAt27660())
                    If FirstModeRadio.Checked Then
                        File(1) = StringTable.LazyStringAt32092().PadRight(25) & RightMarginSpinner.Value()
                        File(2) = StringTable.LazyStringAt32093().PadRight(25) & BottomMarginSpinner.Value()
                        File(3) = StringTable.LazyStringAt32094().PadRight(25) & ColumnCountSpinner.Value()
                        File(5) = StringTable.LazyStringAt32095().PadRight(25) & IIf(GetAcceptCheckBox.Checked, 0, 1)
                        File(11) = StringTable.LazyStringAt32096().PadRight(25) & 0
                    ElseIf SecondModeRadio.Checked Then
                        File(8) = StringTable.LazyStringAt32092().PadRight(25) & RightMarginSpinner.Value()
                        File(9) = StringTable.LazyStringAt32093().PadRight(25) & BottomMarginSpinner.Value()
                        File(10) = StringTable.LazyStringAt32094().PadRight(25) & ColumnCountSpinner.Value()
                        File(11) = StringTable.LazyStringAt32096().PadRight(25) & 1
                    ElseIf ThirdModeRadio.Checked Then
                        File(11) = StringTable.LazyStringAt32096().PadRight(25) & 2
                    End If
                    If File.Length > 14 Then
                        If File(12).Trim() = StringTable.EmptyText() Then
                            File(12) = StringTable.LazyStringAt32097()
                            File(13) = StringTable.LazyStringAt32098().PadRight(25)
                        End If
                    End If
                    IO.File.WriteAllLines(DataHelpers.ArchiveRoot & StringTable.StringAt27660(), File)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sends mail built from the four input boxes only when FourthInputBox is not blank; otherwise
    ''' it shows a message and returns focus to that box.
    ''' </summary>
    Private Sub PrintDocument(sender As Object, e As EventArgs)
        If FourthInputBox.Text.Trim() <> StringTable.EmptyText() Then
            MailModule.SendMail(FourthInputBox.Text, InputBox.Text, ThirdInputBox.Text, SecondInputBox.Text, True, StringTable.EmptyText())
        Else
            MsgBox(StringTable.LazyStringAt32099(), MsgBoxStyle.OkOnly)
            FourthInputBox.Focus()
        End If
    End Sub

    Private Sub OnRepeatAction(sender As Object, e As EventArgs)
        OnInsertHeaderClick(sender, e)
    End Sub

    ''' <summary>
    ''' Hides the option panel, then shows the alternate panel when GetOptionSix is checked or the
    ''' detail panel otherwise, and focuses a control in the panel shown.
    ''' </summary>
    Private Sub ToggleView(sender As Object, e As EventArgs)
        OptionPanel.Visible = False
        If Not GetOptionSix.Checked Then
            DetailPanel.Visible = True
            DetailPanel.BringToFront()
            DetailInput.Focus()
        Else
            AlternatePanel.Visible = True
            AlternatePanel.BringToFront()
            GetOptionNine.Focus()
        End If
    End Sub

    Private Sub OpenHelp(sender As Object, e As EventArgs)
        ' This form is disabled before the help form opens, and nothing in this method enables it
        ' again.
        Me.Enabled = False
        My.Forms.HelpForm.Show()
    End Sub

    ''' <summary>
    ''' Switches between the source text and a rendered view. The HTML is reloaded from
    ''' SecondInputBox each time the rendered view is shown, so it reflects the latest edits.
    ''' </summary>
    Private Sub ToggleDocumentView(sender As Object, e As EventArgs)
        If BrowserView.Visible Then
            BrowserView.SendToBack()
            BrowserView.Visible = False
            FourthActionButton.Text = StringTable.ShowEditorCaption()
        Else
            FourthActionButton.Text = StringTable.ShowSourceCaption()
            BrowserView.Visible = True
            BrowserView.DocumentText = SecondInputBox.Text
            BrowserView.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Steps up by 20 with a ceiling of 200; for example, from 190 the next step gives 210, which
    ''' is clamped to 200.
    ''' </summary>
    Private Sub ZoomIn(sender As Object, e As EventArgs)
        _zoomLevel += 20
        If _zoomLevel > 200 Then _zoomLevel = 200
        ApplyZoom(_zoomLevel)
    End Sub

    ''' <summary>
    ''' Steps down by 20 with a floor of 100; for example, from 110 the result of 90 is clamped to
    ''' 100.
    ''' </summary>
    Private Sub ZoomOut(sender As Object, e As EventArgs)
        _zoomLevel -= 20
        If _zoomLevel < 100 Then _zoomLevel = 100
        ApplyZoom(_zoomLevel)
    End Sub

    ''' <summary>
    ''' Invokes a method named by string on the browser's underlying ActiveX object, passing the
    ''' zoom command, the no-prompt option, the level and an empty output pointer. Errors are
    ''' ignored, so a failed call leaves the page unzoomed while _zoomLevel keeps its new value.
    ''' </summary>
    Private Sub ApplyZoom(zoom As Integer)
        Try
            Dim browser As Object = PreviewBrowser.ActiveXInstance
            CallByName(browser, StringTable.LazyStringAt32100(), CallType.Method, WebBrowserCommand.Zoom, ExecOption.DontPromptUser, zoom, IntPtr.Zero)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A file with one particular extension goes straight to the converter. Any other file is
    ''' exported as in SaveDocument, but into a folder under TempFolderPath and without the
    ''' DefaultSlot replacement.
    ''' </summary>
    Private Sub OpenInExternalViewer()
        If My.Computer.FileSystem.GetFileInfo(FilePathBox.Text).Extension.ToLower() = StringTable.LookupString15225() Then
            If My.Computer.FileSystem.FileExists(DataHelpers.ConverterPath) Then Shell(DataHelpers.ConverterPath & StringTable.ConverterArguments() & FilePathBox.Text & StringTable.LazyString1976(), AppWinStyle.NormalFocus, False, -1)
        Else
            Dim folder As String = DataHelpers.TempFolderPath
            Try
                Dim targetFile As String = StringTable.EmptyText()
                If Not My.Computer.FileSystem.DirectoryExists(folder & StringTable.LazyStringAt32071()) Then My.Computer.FileSystem.CreateDirectory(folder & StringTable.LazyStringAt32071())
                Dim pos As Integer = FilePathBox.Text.LastIndexOf(StringTable.GetString1043())
                Dim fileName As String = Mid(FilePathBox.Text, pos + 2, FilePathBox.Text.Length - pos - 1)
                If GetModeCombo.Text.Trim() <> StringTable.EmptyText() Then
                    pos = fileName.LastIndexOf(StringTable.CachedText1457())
                    fileName = Mid(fileName, 1, pos)
                End If
                Dim content As String = My.Computer.FileSystem.ReadAllText(FilePathBox.Text)
                If FirstModeRadio.Checked And Not GetAcceptCheckBox.Checked Or SecondModeRadio.Checked Then content = ReadAndCleanText(FilePathBox.Text)
                targetFile = folder & StringTable.LazyStringAt32073() & fileName & StringTable.LookupString16620()
                If My.Computer.FileSystem.FileExists(targetFile) Then
                    If MsgBox(targetFile & StringTable.LazyStringAt32074(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                        My.Computer.FileSystem.WriteAllText(targetFile, content, False)
                    Else
                        Exit Sub
                    End If
                Else
                    My.Computer.FileSystem.WriteAllText(targetFile, content, False)
                End If
                If My.Computer.FileSystem.FileExists(targetFile) Then
                    ' In this branch, EnsureExecutablePath is called before Shell in place of the
                    ' converter existence check that SaveDocument makes.
                    DataHelpers.EnsureExecutablePath()
                    Shell(DataHelpers.ConverterPath & StringTable.ConverterArguments() & targetFile & StringTable.LazyString1976(), AppWinStyle.NormalFocus, False, -1)
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Adjusts option visibility and the count box to match SelectionCombo's index. Index 16 shows
    ''' the second combo, and 10 and 11 show TwelfthOptionCheck. Indexes 2, 3, 5 and 11 hide and
    ''' clear ThirdOptionCheck, while other indexes set it from the stored record.
    ''' </summary>
    Private Sub UpdateOptions(sender As Object, e As EventArgs)
        SecondSelectionCombo.Visible = IIf(SelectionCombo.SelectedIndex = 16, True, False)
        If Not SelectionCombo.SelectedIndex = 16 Then SeventhInputBox.Visible = False
        If SecondSelectionCombo.SelectedIndex = -1 Then SecondSelectionCombo.SelectedIndex = 0
        TwelfthOptionCheck.Visible = IIf(SelectionCombo.SelectedIndex = 10 Or SelectionCombo.SelectedIndex = 11, True, False)
        Select Case SelectionCombo.SelectedIndex
            Case 2, 3, 5, 11
                FourthOptionCheck.Text = StringTable.LazyStringAt32102()
                ThirdOptionCheck.Visible = False
                ThirdOptionCheck.Checked = False
            Case Else
                FourthOptionCheck.Text = StringTable.DefaultOptionCaption()
                ThirdOptionCheck.Visible = True
                ThirdOptionCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionFlagIndex) = StringTable.GetString1018(), True, False)
        End Select
        FourteenthOptionCheck.Visible = True
        FourteenthOptionCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.SecondOptionFlagIndex) = StringTable.GetString1018(), True, False)
        ' The count is the stored base adjusted by index: +0 for 4 or 5, +1 for 1 and −1
        ' otherwise. With a base of 10, index 1 gives 11 and index 3 gives 9.
        Dim count As Integer = ImportModule.RecordValues(ImportModule.BaseCountIndex) + IIf(SelectionCombo.SelectedIndex = 4 Or SelectionCombo.SelectedIndex = 5, 0, IIf(SelectionCombo.SelectedIndex = 1, 1, -1))
        ' These selections use the alternate stored count instead; if reading it throws, the count
        ' falls back to 5.
        If SelectionCombo.SelectedIndex = 10 Or SelectionCombo.SelectedIndex = 11 Or SecondSelectionCombo.Text = StringTable.GetCachedString7908() Or SecondSelectionCombo.Text = StringTable.GetCachedString7910() Then
            Try
                count = ImportModule.RecordValues(ImportModule.AlternateCountIndex)
            Catch ex As Exception
                count = 5
            End Try
        End If
        SixthInputBox.Text = CStr(count)
        EighthOptionCheck.Visible = IIf(SelectionCombo.SelectedIndex = 0 Or SelectionCombo.SelectedIndex = 2, True, False)
    End Sub

    Private Sub ShowMainWindow(sender As Object, e As EventArgs)
        Me.Hide()
        ' The flag is set before the main window is shown.
        My.Forms.MainWindow.OpenedFromEditor = True
        My.Forms.MainWindow.Show()
    End Sub

    Private Sub OnSelectionChanged(sender As Object, e As EventArgs)
        ' The extra input appears only for one value, matched case-insensitively by upper-casing.
        ' The two values that UpdateOptions treats specially load the alternate count here as
        ' well.
        If SecondSelectionCombo.Text.ToUpper() = StringTable.CachedString449() Then
            SeventhInputBox.Visible = True
        Else
            SeventhInputBox.Visible = False
            If SecondSelectionCombo.Text = StringTable.GetCachedString7908() Or SecondSelectionCombo.Text = StringTable.GetCachedString7910() Then SixthInputBox.Text = ImportModule.RecordValues(ImportModule.AlternateCountIndex)
        End If
    End Sub
End Class
End Namespace
