' Handles the print, preview, export and mail screens of the editor form by switching which panel
' is visible and routing each request to the right output. The CheckRadio and SecondCheckRadio
' modes launch an external program on the file in FilePathField, and HTML mode uses the embedded
' browser. Every other request goes through IsEnabled: when True, output is a file copied to a
' chosen path; when False, it goes to a printer through a new ReportPrinter. ReadAndCleanText
' strips marker strings and pads field values, and ExtractPages splits the file into pages at
' form-feed characters and filters them. OnRangeChanged must set _printTarget before it calls
' ExtractPages, because the copy loop sends its output there.
Imports System.Management
Imports mySWTOOL
Imports App.Forms.ReportHelpers
Imports myGTOOL
Imports App.Forms.DataHelpers
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports App.Forms2
Imports Localization
Imports Reports

Namespace App.Forms
Partial Public Class EditorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, OnCancelClick closes the form outright, and HandlePrintClick cancels and closes
    ''' once printing finishes.
    ''' </summary>
    Public AutoClose As Boolean
    ''' <summary>
    ''' PrintLength and PrintWidth are refilled from the size boxes every time a ReportPrinter is
    ''' created. Val turns non-numeric text into 0.
    ''' </summary>
    Public PrintLength As Integer
    Public PrintWidth As Integer
    ''' <summary>
    ''' Set to 1 only while HandlePrintClick's PrintFile call runs, then reset to 0.
    ''' </summary>
    Public PrintingState As Integer
    ''' <summary>
    ''' Output destination read by ExtractPages: a file path from TargetPathBox when IsEnabled is
    ''' True, otherwise the printer name from PrinterNameBox.
    ''' </summary>
    Private _printTarget As String

    ''' <summary>
    ''' Rebuilds the file-type choices from the extension of the current file. Nothing changes when
    ''' the path field is blank after trimming.
    ''' </summary>
    Public Sub PopulateFileTypeList()
        Try
            If FilePathField.Text.Trim <> StringTable.GetDefaultString() Then
                GetModeCombo.Items.Clear()
                ' FileInfo.Extension includes the leading dot; upper-casing it makes the
                ' comparison below ignore case.
                Dim extension As String = UCase(FileHelper.FileSystem.GetFileInfo(FilePathField.Text).Extension)
                ' Files that match neither extension get three or four choices. Files that match
                ' get two, plus the extra type in second mode when a summary exists.
                If extension <> StringTable.StringEntry11111() AndAlso extension <> StringTable.LookupString16620() Then
                    GetModeCombo.Items.Add(StringTable.CachedText1499())
                    GetModeCombo.Items.Add(StringTable.LookupString16620())
                    If Summary.Trim <> StringTable.GetDefaultString() Then
                        GetModeCombo.Items.Add(StringTable.GetExtraFileType())
                    End If
                    GetModeCombo.Items.Add(StringTable.GetString13841())
                Else
                    GetModeCombo.Items.Add(StringTable.StringEntry11111())
                    GetModeCombo.Items.Add(StringTable.LookupString16620())
                    If Me.SecondModeOption.Checked = True And Summary.Trim <> StringTable.GetDefaultString() Then
                        GetModeCombo.Items.Add(StringTable.GetExtraFileType())
                    End If
                End If

                ' The first entry is the default, but second mode picks entry 1 whenever the list
                ' has more than one item.
                GetModeCombo.SelectedIndex = 0
                If Me.SecondModeOption.Checked = True And GetModeCombo.Items.Count > 1 Then
                    GetModeCombo.SelectedIndex = 1
                End If
            End If
        Catch ex As Exception
            ' Any failure is shown in a message box, and the combo may stay cleared.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Writes content to folder plus separator plus fileName, creating the folder when needed and
    ''' replacing any existing file. Returns False only when an exception was caught. A blank
    ''' fileName writes nothing but still returns True.
    ''' </summary>
    Public Function SaveTextFile(ByVal folder As String, ByVal fileName As String, Optional ByVal content As String = "") As Boolean
        Dim result As Boolean = True
        Try
            If Not (FileHelper.FileSystem.DirectoryExists(folder)) Then
                FileHelper.FileSystem.CreateDirectory(folder)
            End If
            If fileName.Trim <> StringTable.GetDefaultString() Then
                ' _currentFilePath is updated before the write, so it points at the new path even
                ' if writing fails.
                _currentFilePath = folder & StringTable.GetString1043() & fileName
                If FileHelper.FileSystem.FileExists(_currentFilePath) Then
                    FileHelper.FileSystem.DeleteFile(_currentFilePath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                End If

                ' Content equal to the table's default string is replaced by the shared
                ' ReportHelpers.OutputBuffer.
                If content = StringTable.GetDefaultString() Then
                    content = ReportHelpers.OutputBuffer
                End If
                System.IO.File.WriteAllText(_currentFilePath, content)
                FilePathField.Text = _currentFilePath
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' The checks run in a fixed order: the CheckRadio tool, the SecondCheckRadio tool, HTML
    ''' preview, then IsEnabled, which chooses between the editor view and printing. Only the first
    ''' matching mode acts.
    ''' </summary>
    Private Sub HandlePrintClick(ByVal sender As Object, ByVal e As System.EventArgs)

        If CheckRadio.Checked = True Then
            DataHelpers.EnsureExecutablePath()
            If FileHelper.FileSystem.FileExists(DataHelpers.ConverterPath) Then
                ' Shell starts the program and returns without waiting, so the form goes on at
                ' once.
                Shell(DataHelpers.ConverterPath & StringTable.GetConverterArguments() & FilePathField.Text & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
            End If
            Exit Sub
        End If
        If SecondCheckRadio.Checked = True Then
            DataHelpers.EnsureToolsPath()
            If FileHelper.FileSystem.FileExists(DataHelpers.ToolPath) Then
                Shell(DataHelpers.ToolPath & StringTable.LazyStringAt32042() & FilePathField.Text & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
            End If
            Exit Sub
        End If

        If HtmlModeOption.Checked = True Then
            MainPanel.Visible = False
            BrowserPanel.Visible = True
            BrowserPanel.BringToFront()
            PreviewBrowser.Refresh()
            PreviewBrowser.Focus()
            Exit Sub
        End If

        ' With IsEnabled True, "print" shows the cleaned file text in the editor panel instead of
        ' sending it to a printer.
        If IsEnabled = True Then
            EditorBox.Text = Me.ReadAndCleanText(FilePathField.Text)
            EditorPathLabel.Text = FilePathField.Text
            MainPanel.Visible = False
            EditorPanel.Visible = True
            EditorPanel.BringToFront()
            EditorBox.Focus()
        Else

            If IsEnabled = False Then
                ' Fresh PrintDocument objects are assigned each time, so no settings carry over
                ' from an earlier job.
                _printer.Document = New Printing.PrintDocument
                GetPreviewDialog.Document = New Printing.PrintDocument

                PrintWidth = Val(PrintWidthBox.Text)
                PrintLength = Val(PrintLengthBox.Text)
                PrintingState = 1
                _previewJob = New ReportPrinter
                ' Prints _currentFilePath, not the path shown in FilePathField. The two differ
                ' until SaveTextFile or another writer syncs them.
                _previewJob.PrintFile(_currentFilePath, StringTable.GetDefaultString())
                PrintingState = 0

                If AutoClose = True Then

                    ' With AutoClose on, this goes through the cancel handler, which itself closes
                    ' the form.
                    OnCancelClick(sender, e)
                    OnFormClosing(sender, e)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Preview checks SecondCheckRadio before CheckRadio, the reverse of HandlePrintClick. The
    ''' CheckRadio command is the same one that Print runs.
    ''' </summary>
    Private Sub HandlePrintPreviewClick(ByVal sender As Object, ByVal e As System.EventArgs)


        If SecondCheckRadio.Checked = True Then
            DataHelpers.EnsureToolsPath()
            If FileHelper.FileSystem.FileExists(DataHelpers.ToolPath) Then
                Shell(DataHelpers.ToolPath & StringTable.LazyStringAt32043() & FilePathField.Text & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
            End If
            Exit Sub
        End If

        If CheckRadio.Checked = True Then
            DataHelpers.EnsureExecutablePath()
            If FileHelper.FileSystem.FileExists(DataHelpers.ConverterPath) Then
                Shell(DataHelpers.ConverterPath & StringTable.GetConverterArguments() & FilePathField.Text & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
            End If
            Exit Sub
        End If


        If HtmlModeOption.Checked = True Then
            ' Shows the browser panel the same way Print does, then opens the browser's own print
            ' dialog.
            HandlePrintClick(sender, e)
            PreviewBrowser.ShowPrintDialog()
            Exit Sub
        End If

        MainPanel.Visible = False

        ' File-output mode enables the target choices. The default option is preselected only when
        ' the stored name equals the default-printer text.
        If IsEnabled = True Then
            DefaultTargetOption.Enabled = True
            CustomTargetOption.Enabled = True
            TargetPathBox.Enabled = True
            If _customerName = StringTable.GetDefaultPrinterText() Then
                DefaultTargetOption.Checked = True
            Else
                CustomTargetOption.Checked = True
            End If
            TargetPathBox.Text = _customerName
        Else

            ' Printer mode disables the file-target controls and fills in the stored printer name.
            If IsEnabled = False Then
                _printer.Document = New Printing.PrintDocument
                GetPreviewDialog.Document = New Printing.PrintDocument

                PrintWidth = Val(PrintWidthBox.Text)
                PrintLength = Val(PrintLengthBox.Text)

                _previewJob = New ReportPrinter
                DefaultTargetOption.Enabled = False
                CustomTargetOption.Enabled = False
                TargetPathBox.Enabled = False
                PrinterNameBox.Text = _companyName


            End If
        End If

        ' Both modes end on the print panel, with focus on the printer name box.
        MainPanel.Visible = False
        PrintPanel.Visible = True
        PrintPanel.BringToFront()
        PrinterNameBox.Focus()
    End Sub

    ''' <summary>
    ''' Reads a file and strips ten tag markers plus InitialBuffer. It then replaces each field tag
    ''' with its padded value and removes any leftover field markers.
    ''' </summary>
    Public Function ReadAndCleanText(ByVal path As String) As String

        Dim text As String = FileHelper.FileSystem.ReadAllText(path)
        ' Each marker that is blank after trimming is skipped, because String.Replace throws on an
        ' empty search string. Space(0) is an empty string, so each matched marker is deleted.
        If ReportHelpers.TagMarker1.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.TagMarker1, Space(0))
        End If
        If ReportHelpers.TagMarker2.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.TagMarker2, Space(0))
        End If
        If ReportHelpers.TagMarker3.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.TagMarker3, Space(0))
        End If
        If ReportHelpers.TagMarker4.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.TagMarker4, Space(0))
        End If
        If ReportHelpers.TagMarker5.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.TagMarker5, Space(0))
        End If
        If ReportHelpers.TagMarker6.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.TagMarker6, Space(0))
        End If
        If ReportHelpers.TagMarker7.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.TagMarker7, StringTable.GetDefaultString())
        End If
        If ReportHelpers.TagMarker8.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.TagMarker8, Space(0))
        End If
        If ReportHelpers.TagMarker9.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.TagMarker9, Space(0))
        End If
        If ReportHelpers.TagMarker10.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.TagMarker10, Space(0))
        End If
        If ReportHelpers.InitialBuffer.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.InitialBuffer, Space(0))
        End If
        Try
            Dim remaining As String = text
            Dim result As String = text
            Dim fieldValue As String = StringTable.GetDefaultString()
            Dim fieldTag As String = StringTable.GetDefaultString()
            ' Scans from the first start marker. The tag is that marker up to the end-marker index
            ' plus the start marker's length, and the value is the text between the two markers.
            ' With two-character markers at index 0 and 4 around "42", the tag is 6 characters
            ' long and the value is "42".
            Do While remaining.IndexOf(ReportHelpers.FieldStartMarker) > -1
                fieldTag = remaining.Substring(remaining.IndexOf(ReportHelpers.FieldStartMarker), remaining.IndexOf(ReportHelpers.FieldEndMarker) - remaining.IndexOf(ReportHelpers.FieldStartMarker) + ReportHelpers.FieldStartMarker.Length)
                fieldValue = remaining.Substring(remaining.IndexOf(ReportHelpers.FieldStartMarker) + ReportHelpers.FieldStartMarker.Length, remaining.IndexOf(ReportHelpers.FieldEndMarker) - remaining.IndexOf(ReportHelpers.FieldStartMarker) - ReportHelpers.FieldStartMarker.Length)
                ' Numeric values are right-aligned in a field twice their length, for example "42"
                ' becomes two spaces then "42". Other values are left-aligned, followed by as many
                ' spaces as they have characters.
                If IsNumeric(fieldValue) Then
                    ' Replace changes every identical tag in result at once, so a repeated field
                    ' is handled on its first visit.
                    result = result.Replace(fieldTag, Space(fieldValue.Length) & fieldValue)
                Else
                    result = result.Replace(fieldTag, fieldValue & Space(fieldValue.Length))
                End If
                ' Moves past the first occurrence of the value plus the end marker, then looks for
                ' the next tag in what remains.
                remaining = remaining.Substring(remaining.IndexOf(fieldValue) + fieldValue.Length + ReportHelpers.FieldEndMarker.Length)
            Loop
            text = result
        Catch ex As Exception
            text = text.Replace(ReportHelpers.FieldStartMarker, Space(0))
            text = text.Replace(ReportHelpers.FieldEndMarker, Space(0))

        End Try
        If ReportHelpers.FieldStartMarker.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.FieldStartMarker, Space(0))
        End If
        If ReportHelpers.FieldEndMarker.Trim <> StringTable.GetDefaultString() Then
            text = text.Replace(ReportHelpers.FieldEndMarker, Space(0))
        End If

        Return text
    End Function

    ''' <summary>
    ''' Returns to the start panels, unless AutoClose is set, in which case it closes the form.
    ''' </summary>
    Private Sub OnCancelClick(ByVal sender As Object, ByVal e As EventArgs)
        If AutoClose = True Then
            Close()
            Exit Sub
        End If

        PrintPanel.Visible = False
        MainPanel.Visible = False
        StartPanel.Visible = True
        SecondOptionPanel.Visible = True


    End Sub

    ''' <summary>
    ''' Commits the print panel's choices, then produces output. The page range is stored first, so
    ''' later handlers see the current From and To values.
    ''' </summary>
    Private Sub OnRangeChanged(ByVal sender As Object, ByVal e As EventArgs)

        If PageRangeOption.Checked = True Then
            _pdfFilePath = StringTable.LazyStringAt32044()
            _leftMargin = Val(RangeFromBox.Text)
            _rangeEnd = Val(RangeToBox.Text)
        End If

        If IsEnabled = True Then

            _printTarget = TargetPathBox.Text

            ' Whatever PrefixText is set to here, ExtractPages resets it to FilePathField before
            ' reading.
            ReportHelpers.PrefixText = FilePathField.Text
        Else
            If IsEnabled = False Then
                _printer.Document = New Printing.PrintDocument
                GetPreviewDialog.Document = New Printing.PrintDocument
                PrintWidth = Val(PrintWidthBox.Text)
                PrintLength = Val(PrintLengthBox.Text)
                _previewJob = New ReportPrinter
                _printTarget = PrinterNameBox.Text
                ReportHelpers.PrefixText = _currentFilePath

            End If
        End If

        ' A copies value equal to the table's default string stops here, and no output is
        ' produced.
        If CopiesBox.Text = StringTable.GetCopiesDefault() Then
            Exit Sub
        End If

        ExtractPages()
    End Sub

    ''' <summary>
    ''' Reads the current file, keeps the lines of the selected pages and writes them to a temporary
    ''' file. It then copies that file to _printTarget, or prints it, once per requested copy.
    ''' </summary>
    Public Sub ExtractPages()
        Dim lastIndex As Integer
        Dim copyIndex As Integer
        Dim feedIndex As Integer
        Dim lineIndex As Integer
        Dim firstPage As Integer
        Dim copies As Integer

        ' Zero, negative or non-numeric copy counts all become one copy.
        If Val(CopiesBox.Text) <= 1 Then
            copies = 1
        Else
            copies = Val(CopiesBox.Text)
        End If
        ReportHelpers.PrefixText = FilePathField.Text


        Dim lines() As String = IO.File.ReadAllLines(ReportHelpers.PrefixText)
        lineIndex = 0
        firstPage = 1
        copyIndex = 0
        feedIndex = -1

        lastIndex = lines.Length - 1
        Dim resultCount As Integer = 0
        Dim pageNumber As Integer = 1
        Dim selected() As String = Nothing
        ' Filtering happens only for range, odd or even selection. Otherwise every line is kept as
        ' it is.
        If PageRangeOption.Checked Or OddPagesOption.Checked Or EvenPagesOption.Checked Then
            For lineIndex = 0 To lastIndex
                Dim include As Boolean = False
                If OddPagesOption.Checked And pageNumber Mod 2 <> 0 Then
                    include = True
                ElseIf EvenPagesOption.Checked And pageNumber Mod 2 = 0 Then
                    include = True
                Else
                    ' The range test is reached only when neither the odd test nor the even test
                    ' matched this page.
                    If PageRangeOption.Checked Then
                        ' A zero in either range box leaves that end open. From 0 and To 3 keeps
                        ' pages 1 to 3, From 2 and To 0 keeps page 2 onward, and both 0 keeps
                        ' everything.
                        If RangeFromBox.Value() = 0 And RangeToBox.Value() <> 0 Then
                            If pageNumber <= RangeToBox.Value() Then
                                include = True
                            End If
                        ElseIf RangeFromBox.Value() <> 0 And RangeToBox.Value() = 0 Then
                            If pageNumber >= RangeFromBox.Value() Then
                                include = True
                            End If
                        ElseIf RangeFromBox.Value() <> 0 And RangeToBox.Value() <> 0 Then
                            If pageNumber >= RangeFromBox.Value() And pageNumber <= RangeToBox.Value() Then
                                include = True
                            End If
                        Else
                            include = True
                        End If
                    End If
                End If

                If include = True Then
                    ReDim Preserve selected(resultCount)
                    selected(resultCount) = lines(lineIndex)
                    resultCount = resultCount + 1
                End If
                ' The page number goes up after a line containing a form feed (Chr 12), so that
                ' line still counts toward the page it ends.
                feedIndex = lines(lineIndex).IndexOf(Chr(12))
                If feedIndex <> -1 Then
                    pageNumber = pageNumber + 1
                End If
            Next
            ' Still Nothing means no line matched. The option-specific message is shown and
            ' nothing is written or printed.
            If IsNothing(selected) Then
                If PageRangeOption.Checked Then
                    MsgBox(StringTable.LazyStringAt32045(), MsgBoxStyle.Information)

                ElseIf OddPagesOption.Checked Then
                    MsgBox(StringTable.LazyStringAt32046(), MsgBoxStyle.Information)
                ElseIf EvenPagesOption.Checked Then
                    MsgBox(StringTable.LazyStringAt32047(), MsgBoxStyle.Information)
                End If
                Exit Sub
            End If
        Else
            selected = lines

        End If


        If Not IsNothing(selected) Then
            ' From here on, PrefixText names the temporary file, and the copy loop reads that
            ' file.
            ReportHelpers.PrefixText = DataHelpers.TempFolder & StringTable.LazyStringAt32048()

            If IsEnabled = True Then

                ' File output must end with a form feed, so a table-supplied line is appended when
                ' the last line lacks one or there are no lines.
                If selected.Length = 0 OrElse selected(selected.Length - 1).IndexOf(Chr(12)) = -1 Then
                    ReDim Preserve selected(selected.Length)
                    selected(selected.Length - 1) = StringTable.LazyStringAt32049()
                End If
            Else
                ' For printer output, a last line containing a form feed is replaced whole by a
                ' table string, so any text on it is dropped too.
                If selected.Length > 0 AndAlso selected(selected.Length - 1).IndexOf(Chr(12)) >= 0 Then
                    selected(selected.Length - 1) = StringTable.GetString1155()
                End If
            End If


            System.IO.File.WriteAllLines(ReportHelpers.PrefixText, selected)

        End If


        ' In file mode each pass overwrites the same target file. In printer mode each pass builds
        ' a new ReportPrinter and prints the temporary file again.
        For copyIndex = 1 To copies
            If IsEnabled = True Then
                System.IO.File.Copy(ReportHelpers.PrefixText, _printTarget, True)
            Else
                _printer.Document = New Printing.PrintDocument
                GetPreviewDialog.Document = New Printing.PrintDocument
                PrintWidth = PrintWidthBox.Value()
                PrintLength = PrintLengthBox.Value()
                _previewJob = New ReportPrinter

                _previewJob.PrintFile(ReportHelpers.PrefixText, _printTarget)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Selecting all pages stores a range from 1 to _currentCopy, using the same mode string that
    ''' the range handler stores.
    ''' </summary>
    Private Sub OnSingleLineModeChecked(ByVal sender As Object, ByVal e As System.EventArgs)
        If AllPagesOption.Checked Then
            _pdfFilePath = StringTable.LazyStringAt32044()
            _leftMargin = 1
            _rangeEnd = _currentCopy
        End If
    End Sub
    ''' <summary>
    ''' Turns on the From and To boxes and records their current values. Nothing here turns them off
    ''' again.
    ''' </summary>
    Private Sub OnPagesOptionChecked(ByVal sender As Object, ByVal e As System.EventArgs)

        If PageRangeOption.Checked = True Then
            RangeFromBox.Enabled = True
            RangeToBox.Enabled = True
            RangeFromBox.Focus()
            _pdfFilePath = StringTable.LazyStringAt32044()
            _leftMargin = Val(RangeFromBox.Text)
            _rangeEnd = Val(RangeToBox.Text)

        End If
    End Sub
    ''' <summary>
    ''' The odd and even handlers give _pdfFilePath the same string but put the other two strings in
    ''' opposite fields.
    ''' </summary>
    Private Sub OnOddPagesChecked(ByVal sender As Object, ByVal e As System.EventArgs)

        If OddPagesOption.Checked Then
            _pdfFilePath = StringTable.LazyStringAt32050()
            _htmlFilePath = StringTable.LazyStringAt32050()
            _evenPageMarker = StringTable.LazyStringAt32044()

        End If
    End Sub
    Private Sub OnEvenPagesChecked(ByVal sender As Object, ByVal e As System.EventArgs)

        If EvenPagesOption.Checked = True Then
            _pdfFilePath = StringTable.LazyStringAt32050()
            _htmlFilePath = StringTable.LazyStringAt32044()
            _evenPageMarker = StringTable.LazyStringAt32050()
        End If
    End Sub

    ''' <summary>
    ''' The target path box is shown only while the custom target option is checked.
    ''' </summary>
    Private Sub OnCustomRangeToggled(ByVal sender As Object, ByVal e As System.EventArgs)

        If CustomTargetOption.Checked = True Then
            TargetPathBox.Visible = True
            TargetPathBox.Focus()
            Exit Sub
        End If

        TargetPathBox.Visible = False

    End Sub

    Private Sub OnBackToMainClick(ByVal sender As Object, ByVal e As EventArgs)

        PrintPanel.Visible = False
        MainPanel.Visible = True
        GetOptionSeven.Focus()

    End Sub

    ''' <summary>
    ''' The printer name changes only when the dialog returns OK. The dialog is disposed either way.
    ''' </summary>
    Private Sub OnChoosePrinterClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim dialog As New PrintDialog
        If dialog.ShowDialog() = DialogResult.OK Then
            PrinterNameBox.Text = dialog.PrinterSettings.PrinterName
        End If
        dialog.Dispose()
        PrinterNameBox.Focus()
    End Sub
    Private Sub OnPreviewBackClick(ByVal sender As Object, ByVal e As EventArgs)
        EditorPanel.Visible = False

        MainPanel.Visible = True
        MainPanel.BringToFront()
        GetOptionSeven.Focus()
    End Sub

    ''' <summary>
    ''' HTML and external-tool modes hide the layout controls and leave the size fields untouched.
    ''' First and second mode each load their own stored margin, width and length.
    ''' </summary>
    Private Sub OnPanelVisibleChanged(ByVal sender As Object, ByVal e As EventArgs)

        GetModeCombo.Visible = True

        If HtmlModeOption.Checked Or CheckRadio.Checked Or SecondCheckRadio.Checked Then
            LayoutPanel.Visible = False
            Exit Sub
        Else
            LayoutPanel.Visible = True
            GetPreviewPanel.Visible = False
        End If

        If FirstModeOption.Checked Then
            GetAcceptCheckBox.Enabled = True
            GetAcceptCheckBox.Checked = _autoFit
            PrintMarginBox.Text = _rightMargin
            PrintWidthBox.Text = _bottomMargin2
            PrintLengthBox.Text = _columnCount
        ElseIf SecondModeOption.Checked Then

            ' Second mode forces the checkbox unchecked and disabled. First mode restores it from
            ' _autoFit.
            GetAcceptCheckBox.Checked = False
            GetAcceptCheckBox.Enabled = False
            PrintMarginBox.Text = _bottomMargin
            PrintWidthBox.Text = _fontSize
            PrintLengthBox.Text = _copyCount

        End If
    End Sub

    Private Sub OnKeyDownForward(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.HandleKeyCode(sender, e.KeyCode)
    End Sub

    Private Sub OnPrintPreviewBackClick(ByVal sender As Object, ByVal e As EventArgs)
        BrowserPanel.Visible = False
        MainPanel.Visible = True
        MainPanel.BringToFront()
        GetOptionSeven.Focus()
    End Sub


    ''' <summary>
    ''' Because + binds tighter than &amp;, the numbers are added before the text is joined. The
    ''' line is the zero-based line index plus 1. The column is the caret's offset from the start of
    ''' its line plus 1, so a caret 3 characters into a line starting at index 10 shows column 4.
    ''' </summary>
    Private Sub UpdateCursorStatus(ByVal sender As Object, ByVal e As EventArgs)
        CursorPositionLabel.Text = StringTable.GetLinePrefix() & EditorBox.GetLineFromCharIndex(EditorBox.GetFirstCharIndexOfCurrentLine()) + 1 & StringTable.GetColumnPrefix() & EditorBox.SelectionStart - EditorBox.GetFirstCharIndexOfCurrentLine() + 1 & StringTable.GetPositionSuffix()
    End Sub
    Private Sub OnPreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        ' And binds tighter than Or, so the F4 test applies only while Alt is held. Escape and F10
        ' work alone.
        If e.KeyCode = Windows.Forms.Keys.Escape Or e.KeyCode = Windows.Forms.Keys.F10 Or e.Alt And e.KeyCode = Windows.Forms.Keys.F4 Then
            e.IsInputKey = True
            OnPrintPreviewBackClick(sender, e)

        ElseIf e.KeyCode = Keys.F8 And PreviewButton.Enabled Then
            ShowPrintPreview(sender, e)

        ElseIf e.KeyCode = Keys.F3 And GetCloseButton.Visible Then
            ShowPageSetup(sender, e)
            e.IsInputKey = True
        ElseIf e.KeyCode = Keys.F7 And GetHelpButton.Visible Then
            ShowPrint(sender, e)
            e.IsInputKey = True
        End If

    End Sub
    Private Sub ShowPrintPreview(ByVal sender As Object, ByVal e As EventArgs)
        PreviewBrowser.ShowPrintPreviewDialog()
    End Sub
    Private Sub OnExitClick(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
    ''' <summary>
    ''' Locked or view-only mode hides the path and the labels and disables the browser's context
    ''' menu. Otherwise the path field is shown only while the main or print panel is visible.
    ''' </summary>
    Private Sub UpdateMenuVisibility(ByVal sender As Object, ByVal e As System.EventArgs)

        If DataHelpers.LockedMode = True Or DataHelpers.ViewOnlyMode = True Then

            GetNoteLabel.Visible = False
            FilePathField.Visible = False
            GetPageLabel.Visible = False
            GetPreviewLabel.Visible = False
            PreviewBrowser.IsWebBrowserContextMenuEnabled = False
        Else
            If MainPanel.Visible = True Or PrintPanel.Visible = True Then
                FilePathField.Visible = True
                GetNoteLabel.Visible = True
            Else
                FilePathField.Visible = False
                GetNoteLabel.Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the search boxes and picks filter index 0, 1 or 2 to match the current mode. The main
    ''' panel stays disabled until HideFindPanel turns it back on.
    ''' </summary>
    Private Sub OnFindReplaceOpened(ByVal sender As Object, ByVal e As EventArgs)
        GetOutputBox.Text = StringTable.GetDefaultString()
        GetInputBox.Text = StringTable.GetDefaultString()
        GetSearchBox.Text = StringTable.GetDefaultString()
        If FirstModeOption.Checked = True Then
            GetFilterCombo.SelectedIndex = 0
        ElseIf SecondModeOption.Checked Then
            GetFilterCombo.SelectedIndex = 1
        ElseIf HtmlModeOption.Checked Then
            GetFilterCombo.SelectedIndex = 2
        End If
        MainPanel.Enabled = False
        GetHeaderPanel.Visible = True
        GetHeaderPanel.BringToFront()
        GetOutputBox.Focus()

    End Sub

    Private Sub OnSaveAsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim dialog As New SaveFileDialog
            ' LastIndexOf is zero-based but Mid is one-based, so position + 2 is the character
            ' just after the separator. For a separator at index 4 in a 10-character path, Mid
            ' takes the last 5 characters.
            Dim position As Integer = FilePathField.Text.LastIndexOf(StringTable.GetString1043())
            Dim name As String = Mid(FilePathField.Text, position + 2, FilePathField.Text.Length - position - 1)
            If GetModeCombo.Text.Trim <> StringTable.GetDefaultString() Then
                ' With a file type chosen, the name is cut just before the last occurrence of this
                ' table string.
                position = name.LastIndexOf(StringTable.CachedText1457())
                name = Mid(name, 1, position)

            End If

            dialog.Title = StringTable.LazyStringAt32051()
            dialog.FileName = name


            ' The filter uses the combo text without its first character as the description, and
            ' the lower-cased combo text twice for the patterns.
            dialog.Filter = Mid(GetModeCombo.Text, 2, GetModeCombo.Text.Length - 1) & StringTable.LazyStringAt32052() & LCase(GetModeCombo.Text) & StringTable.LazyStringAt32053() & LCase(GetModeCombo.Text) & StringTable.LazyStringAt32054()

            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim content As String = FileHelper.FileSystem.ReadAllText(Me.FilePathField.Text)

                ' And binds tighter than Or: text is cleaned in second mode, or in first mode when
                ' the checkbox is unchecked. Otherwise the raw file text is saved.
                If FirstModeOption.Checked And GetAcceptCheckBox.Checked = False Or SecondModeOption.Checked Then
                    content = ReadAndCleanText(FilePathField.Text)
                End If
                If FileHelper.FileSystem.FileExists(dialog.FileName) Then
                    FileHelper.FileSystem.DeleteFile(dialog.FileName, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                End If
                ' The append flag is True, but the old file was deleted just before, so the file
                ' ends up holding only this content.
                FileHelper.FileSystem.WriteAllText(dialog.FileName, content, True)
            End If
            dialog.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End Try


    End Sub

    Private Sub OnFindPanelCloseClick(ByVal sender As Object, ByVal e As EventArgs)

        HideFindPanel(sender, e)

    End Sub


    Private Sub HideFindPanel(ByVal sender As Object, ByVal e As EventArgs)
        GetHeaderPanel.Visible = False
        MainPanel.Enabled = True
        MainPanel.BringToFront()
        GetOptionSeven.Focus()

    End Sub
    ''' <summary>
    ''' Saves edits made in the browser. It keeps the file's text before the body marker, found by
    ''' searching an upper-cased copy, and appends the live body HTML. It then writes the file back,
    ''' applies the marker swap, reloads the page and closes the form.
    ''' </summary>
    Private Sub OnSaveAndCloseClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim path As String = PreviewBrowser.Url.LocalPath
            Dim html As String = System.IO.File.ReadAllText(path)

            Dim bodyIndex As Integer = UCase(html).IndexOf(StringTable.LazyStringAt32055())
            Dim header As String = StringTable.GetDefaultString()

            ' Without the marker the header stays at the default string, and only the body HTML is
            ' saved.
            If bodyIndex >= 0 Then
                header = html.Substring(0, bodyIndex)
            End If
            html = header & PreviewBrowser.Document.Body.OuterHtml
            System.IO.File.WriteAllText(path, html)
            ReportHelpers.ApplyMarkerSwap(path, False)

            PreviewBrowser.Navigate(path)
            Close()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Fills the mail panel for sending the current file. It stops with a warning when no sender is
    ''' configured.
    ''' </summary>
    Private Sub OnInsertHeaderClick(ByVal sender As Object, ByVal e As EventArgs)
        If MailModule.SmtpUser.Trim = StringTable.GetDefaultString() Then
            MsgBox(StringTable.LazyStringAt32056(), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim fileName As String = StringTable.GetDefaultString()
        Try
            ' Takes the text after the last separator as the file name. A failure here is ignored
            ' and leaves the default string.
            fileName = FilePathField.Text.ToString.Substring(FilePathField.Text.LastIndexOf(StringTable.GetString1043()) + 1)
        Catch ex As Exception

        End Try

        FifthInputBox.Text = MailModule.SmtpUser
        InputBox.Text = FilePathField.Text
        StatusLabel.Text = StringTable.LazyStringAt32057() & fileName

        ' The subject comes from the template title if set, else from the profile name and suffix,
        ' else from a table default.
        If MailModule.TemplateTitle.Trim <> StringTable.GetDefaultString() Then
            ThirdInputBox.Text = MailModule.TemplateTitle.Trim
        ElseIf DataHelpers.ProfileName <> StringTable.GetDefaultString() Then
            ThirdInputBox.Text = DataHelpers.ProfileName & StringTable.LazyStringAt32058() & DataHelpers.ProfileSuffix
        Else
            ThirdInputBox.Text = StringTable.LazyStringAt32059()
        End If

        FifthInputBox.Enabled = False
        ThirdInputBox.Enabled = False
        InputBox.Visible = False

        ' The recipient is the profile address when one is set, otherwise the default address.
        If DataHelpers.ProfileAddress.Trim <> StringTable.GetDefaultString() Then
            FourthInputBox.Text = DataHelpers.ProfileAddress
        Else
            FourthInputBox.Text = DataHelpers.DefaultAddress
        End If


        SecondInputBox.Text = MailModule.BodyTemplate
        SecondInputBox.ReadOnly = True
        BrowserView.Visible = False
        FourthActionButton.Text = StringTable.GetSendCaption()
        ' The sender, subject and body are locked before the panel is shown, so only the recipient
        ' stays editable among these fields.
        ToggleDocumentView(sender, e)
        OptionPanel.BringToFront()
        OptionPanel.Visible = True
        MainPanel.Visible = False
        ActionButton.Focus()

    End Sub

End Class
End Namespace
