' Prints or previews a text file whose lines carry inline formatting markers, drawing them page by
' page through one shared PrintDocument. PrintFile opens the file into the reader field, creates
' the base font and wires PrintPage and RewindReader to the document's events. It then either
' shows My.Forms.Bq.aM as a dialog with the document attached, or prints directly, and closes the
' reader when that returns. RewindReader puts the reader back at the start whenever a print run
' begins, and PrintPage pulls lines from that same reader, so each page resumes where the previous
' one stopped. Within a line PrintPage tracks a horizontal pen position, drawing the text between
' markers and changing font size, style and scaling as markers appear.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO
Imports Localization

Namespace App.Forms
    Public Class ReportPrinter

        ''' <summary>
        ''' When PrintMode is 1, PrintPage fits each line's trailing text to the line length and
        ''' spaces lines by the previous line's font size; any other value uses a fixed step of
        ''' 15.73.
        ''' </summary>
        Public PrintMode As Integer

        ''' <summary>
        ''' Shared by PrintFile, RewindReader and PrintPage. It stays open across pages, so every
        ''' PrintPage call continues from the line after the last one read, and PrintFile closes it
        ''' once printing or the dialog returns.
        ''' </summary>
        Private reader As StreamReader
        ''' <summary>
        ''' Replaced many times inside PrintPage as markers change size and style. Because it is a
        ''' field, the last font left by one line or page carries into the next, where its Size
        ''' seeds fontSize.
        ''' </summary>
        Private printFont As Font
        ''' <summary>
        ''' Reused across PrintFile calls, so event handlers are removed before they are added
        ''' again.
        ''' </summary>
        Public Document As New PrintDocument
        Public Connection As New OleDbConnection
        Public Command As New OleDbCommand
        Public Adapter As New OleDbDataAdapter
        Public Data As New DataSet
        Public Bindings As New BindingSource
        Public Grid(,) As String
        Dim localConnection As New OleDbConnection
        Dim localCommand As New OleDbCommand
        Dim localAdapter As New OleDbDataAdapter
        Dim localData As New DataSet
        Dim localBindings As BindingSource = New BindingSource()
        Dim rowCount As Integer
        Dim updateCommand As New OleDbCommand
        Dim updateAdapter As New OleDbDataAdapter
        Dim queryText As String


        ''' <summary>
        ''' Prints or previews the file at path. printerName is applied only on the direct-print
        ''' path, and only when its trimmed text differs from StringTable.A(); otherwise the
        ''' document's current printer is kept. Any exception, including a file that cannot be
        ''' opened, is shown in a message box instead of propagating.
        ''' </summary>
        Public Sub PrintFile(ByVal path As String, Optional ByRef printerName As String = "")
            Try
                ' The reader is opened before the inner Try, so its Finally runs only when there
                ' is a reader to close.
                reader = New StreamReader(path)
                Try

                    printFont = New Font(StringTable.e(), 10) 'must use a mono spaced font as the amount of characters that can fit on a line
                    'will be used in the part that splits up the string

                    RemoveHandler Document.PrintPage, AddressOf Me.PrintPage
                    AddHandler Document.PrintPage, AddressOf Me.PrintPage 'the pageprinting event, where all the printing logic will occur
                    ' Removing before adding keeps a single subscription per event when PrintFile
                    ' runs again on the same Document; a second PrintPage handler would read the
                    ' shared reader twice per page. BeginPrint fires at the start of every print
                    ' run, so a preview render and a later print from the dialog both start at the
                    ' first line.
                    RemoveHandler Document.BeginPrint, AddressOf Me.RewindReader
                    AddHandler Document.BeginPrint, AddressOf Me.RewindReader

                    ' The dialog path runs only when My.Forms.Bq.ahex is 1; any other value prints
                    ' straight to the printer.
                    If My.Forms.Bq.ahex = 1 Then
                        ' The dialog is placed at the screen's top-left corner and sized to the
                        ' whole screen.
                        My.Forms.Bq.aM.Top = 0
                        My.Forms.Bq.aM.Left = 0
                        My.Forms.Bq.aM.Width = My.Computer.Screen.Bounds.Width
                        My.Forms.Bq.aM.Height = My.Computer.Screen.Bounds.Height
                        My.Forms.Bq.aM.Document = Document
                        Try
                            ' Picks the first paper size whose Kind is A4. If none matches, or
                            ' reading the printer settings throws, the default paper stays and the
                            ' dialog still opens.
                            If Document.PrinterSettings.PaperSizes.Count > 0 Then
                                For Each paper As PaperSize In Document.PrinterSettings.PaperSizes
                                    If paper.Kind = PaperKind.A4 Then
                                        Document.DefaultPageSettings.PaperSize = paper
                                        Exit For
                                    End If
                                Next
                            End If
                        Catch ex As Exception
                        End Try
                        ' With AutoZoom off and Zoom set to 1, pages are shown at 100% instead of
                        ' being fitted to the control.
                        My.Forms.Bq.aM.PrintPreviewControl.AutoZoom = False
                        My.Forms.Bq.aM.PrintPreviewControl.Zoom = 1
                        ' Looks up a nested control by the keys from StringTable and sets its
                        ' Text; the Integer 1 becomes the string "1" through implicit conversion.
                        My.Forms.Bq.aM.Controls(StringTable.Text30628()).Controls(StringTable.Text30629()).Text = 1

                        ' KeyPreview on the hosting form lets that form see key presses before the
                        ' focused child control does.
                        Dim frm As Form = My.Forms.Bq.aM.PrintPreviewControl.FindForm
                        frm.KeyPreview = True

                        ' ShowDialog blocks until the dialog closes, so the Finally below cannot
                        ' close the reader while pages are still being rendered.
                        My.Forms.Bq.aM.ShowDialog()

                    Else
                        Threading.Thread.Sleep(500)
                        ' Only the right margin is changed here; the left and top positions used
                        ' for drawing come from My.Forms.Bq inside PrintPage.
                        Document.DefaultPageSettings.Margins.Right = 0 'finalize margins
                        If printerName.Trim <> StringTable.A() Then
                            Document.PrinterSettings.PrinterName = printerName
                        End If
                        Document.PrinterSettings.DefaultPageSettings.Landscape = True 'finalize orientation
                        ' Print runs the whole job synchronously, raising BeginPrint and then
                        ' PrintPage until HasMorePages is false, before it returns.
                        Document.Print()
                    End If
                Finally
                    ' Runs after either path and also when drawing throws, releasing the file
                    ' before the outer Catch reports the error.
                    reader.Close()
                End Try
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Seeking only the base stream would leave characters the StreamReader had already
        ''' buffered, so the buffer is discarded as well. Together the two calls make the next
        ''' ReadLine return the file's first line.
        ''' </summary>
        Private Sub RewindReader(ByVal sender As Object, ByVal e As PrintEventArgs)
            reader.BaseStream.Seek(0, SeekOrigin.Begin)
            reader.DiscardBufferedData()
        End Sub



        'the following function will run for every page until HasMorePages is false


        Public Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)

            ' Lays out one page, reading lines until the baseline passes the bottom bound, the
            ' file ends, or a form feed is met. spacer holds the 1-based start of text not yet
            ' drawn and x the pen position. At each marker the pending text Mid(line, spacer, pos
            ' - spacer) is drawn in the current font, x moves past it, and spacer jumps past the
            ' marker. Bold, Underline, Wide and Divider are declared outside the line loop, so a
            ' section opened on one line carries into later lines of the same page, but not into
            ' the next page.
            Dim dividerStart As Int32
            Dim allowornot As Single = 0
            Dim rectF As Single = 0

            Dim linenumber As Int32 = 0
            Dim leftMargin As Single = e.MarginBounds.Left
            Dim topMargin As Single = e.MarginBounds.Top
            Dim line As String = Nothing
            Dim lineF As Single
            Dim lineQ As Single
            Dim startline As Single

            Dim spacer As Int32
            Dim x As Int32
            Dim pos As Int32
            Dim fontSize As Single
            Dim lineok As Single
            Dim lastspacer As Single
            Dim markerCount As Int32
            Dim style As FontStyle
            Dim segment As String
            Dim resetFlag As Int32
            Dim Bold As Boolean = False
            Dim Wide As Boolean = False
            Dim Underline As Boolean = False
            Dim Divider As Boolean = False
            Dim wideMode As Integer = 0
            ' The page loop runs while the next baseline is above MarginBounds.Height plus
            ' MarginBounds.Top, which is MarginBounds.Bottom. For example, 100 margins on a
            ' 1100-high page give 900 + 100 = 1000.
            allowornot = e.MarginBounds.Height
            allowornot = allowornot + e.MarginBounds.Top

            ' MarginBounds are replaced by positions from My.Forms.Bq: ahes steps of 11 across and
            ' ahet steps of 15.73 down. For example, ahet = 4 gives a top of 62.92, and in
            ' fixed-step mode the first line is drawn one step lower, at 78.65.
            leftMargin = (My.Forms.Bq.ahes * 11)
            topMargin = (My.Forms.Bq.ahet * 15.73)


            ' lineok holds the baseline of the last line drawn; each new line is placed at lineok
            ' plus the step lineQ.
            lineok = topMargin
            lineF = lineok

            ' 15.73 is the fixed line step; in PrintMode 1 it is recomputed for each line below.
            lineQ = 15.73
            startline = 0

            Dim textmode As Boolean = False

            Dim pd As Single
            Dim pu As Single

            ' The test uses the previous baseline, before the new line's baseline is computed, so
            ' a line can start on this page whenever the previous baseline is still above the
            ' bottom.
            Do While lineF < allowornot

                ' A Nothing result means the file is exhausted; the loop ends and HasMorePages is
                ' set to false below.
                line = reader.ReadLine

                If line Is Nothing Then
                    Exit Do
                End If

                segment = line
                spacer = 1

                rectF = printFont.GetHeight(e.Graphics) / 2 'for this font, the new line is half the font height
                x = leftMargin
                ' fontSize starts from whatever font the previous line left in printFont, not from
                ' a fixed 10.
                fontSize = printFont.Size
                If PrintMode <> 1 Then

                    ' Fixed mode: every line sits 15.73 below the one before.
                    lineF = lineok + lineQ
                    lineQ = 15.73

                Else
                    ' In PrintMode 1 the step follows the previous line's trailing font size, with
                    ' 9 points mapping to 15.73. A previous size of 8 gives 8 * 15.73 / 9 = 13.98,
                    ' and 10 gives 17.48. A first line, or one after a line with no trailing text,
                    ' uses 15.73.
                    If startline = 0 Then
                        lineQ = 15.73
                    Else
                        If lastspacer = 0 Then
                            lineQ = (startline * 15.73) / 9
                        Else
                            lineQ = lastspacer * 15.73 / 9
                        End If
                    End If
                    lineF = lineok + lineQ
                End If

                ' Cleared here so that only the line about to be printed can set the spacing for
                ' the line after it.
                startline = 0
                lastspacer = 0

                x = leftMargin


                style = FontStyle.Regular

                ' For an empty line the For body never runs and pos ends at 1, so nothing is
                ' drawn, but the baseline has already moved and the result is a blank line.
                Dim lineLength As Integer = line.Length

                ' pos is also advanced inside the body, past multi-character markers, and the Next
                ' then adds one more.
                For pos = 1 To lineLength


                    ' A form feed stops the scan of this line and, through textmode, ends the page
                    ' after this line. The text between the previous marker and the form feed is
                    ' drawn first, then spacer moves past the form feed.
                    If Mid(line, pos, 1) = ReportHelpers.FormFeedChar Then
                        If pos > spacer Then
                            segment = Mid(line, spacer, pos - spacer)
                            e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                        End If
                        pos += 1
                        spacer = pos
                        textmode = True
                        Exit For
                    End If


                    ' These three markers are only skipped. Any pending text before them is drawn
                    ' first.
                    If Mid(line, pos, 3) = StringTable.Text30630() Then
                        If pos > spacer Then
                            segment = Mid(line, spacer, pos - spacer)
                            e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                            ' Each character advances x by 1.093 half font heights. With a height
                            ' of 16, a 10-character segment moves x by (10 + 0.93) * 8 = 87.44.
                            x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                        End If
                        pos += 3
                        spacer = pos
                    End If
                    If Mid(line, pos, 3) = StringTable.Text30631() Then
                        If pos > spacer Then
                            segment = Mid(line, spacer, pos - spacer)
                            e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                            x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                        End If
                        pos += 3
                        spacer = pos
                    End If
                    If Mid(line, pos, 2) = StringTable.Text30632() Then
                        If pos > spacer Then
                            segment = Mid(line, spacer, pos - spacer)
                            e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                            x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                        End If
                        pos += 2
                        spacer = pos
                    End If
                    ' Opens a bold section that the marker Text30634 closes. Text before this
                    ' marker is drawn in the current font, stretched vertically when a divider
                    ' section is open.
                    If Mid(line, pos, 2) = StringTable.Text30633() Then
                        Bold = True
                        markerCount = pos + 2
                        If pos > spacer Then
                            segment = Mid(line, spacer, pos - spacer)
                            If Divider = True Then
                                ' ScaleTransform(1, 2) doubles every y coordinate, so lineF is
                                ' halved first to keep the text on the real baseline. The 0.5
                                ' scale and the saved pu then restore both for the drawings that
                                ' follow.
                                pu = lineF

                                lineF = lineF / 2
                                printFont = New Font(StringTable.e(), fontSize, style)
                                e.Graphics.ScaleTransform(1.0, 2.0)

                                e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())

                                e.Graphics.ScaleTransform(1.0, 0.5)
                                lineF = pu
                            Else
                                e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                            End If
                            x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                            ' Skips both marker characters. The Else covers a marker right after
                            ' the previous one, where spacer already equals pos.
                            spacer = pos + 2
                        Else
                            spacer = spacer + 2
                        End If
                    End If

                    ' Closes a bold section. The style is built from the Bold and Underline flags;
                    ' since = binds tighter than And, Bold And Underline = True means Bold And
                    ' (Underline = True). Bold is then cleared and the pending text is drawn in
                    ' that style.
                    If Mid(line, pos, 2) = StringTable.Text30634() Then
                        If Bold And Underline = True Then

                            If Mid(line, pos - 1, 1) = StringTable.GetString1155() Then
                                ' The Mid statement overwrites one character of line in place. It
                                ' happens before the pending segment is cut out, so the
                                ' replacement is what gets drawn.
                                Mid(line, pos - 1, 1) = StringTable.CachedText1435()
                            End If
                            style = FontStyle.Bold Or FontStyle.Underline

                        ElseIf Bold And Not Underline = True Then
                            style = FontStyle.Bold

                        ElseIf Underline And Not Bold = True Then
                            style = FontStyle.Underline
                        Else
                            style = FontStyle.Regular
                        End If
                        markerCount = markerCount + 2
                        printFont = New Font(StringTable.e(), fontSize, style)
                        Bold = False
                        If pos > spacer Then
                            segment = Mid(line, spacer, pos - spacer)

                            ' In wide mode ScaleTransform(2, 1) doubles x coordinates, so x is
                            ' halved before drawing and restored afterwards. The advance is
                            ' doubled because each glyph now takes twice the width.
                            If Wide = True Then
                                pd = x
                                x = x / 2
                                e.Graphics.ScaleTransform(2.0, 1.0)
                                e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                                e.Graphics.ScaleTransform(0.5, 1.0)
                                x = pd
                                x = x + (segment.Length + (pos - spacer) * 0.093) * (printFont.GetHeight(e.Graphics) / 2) * 2

                            ElseIf Divider Then

                                pu = lineF
                                'Enlarge the text if we are in divider mode
                                lineF = lineF / 2
                                printFont = New Font(StringTable.e(), fontSize, style)
                                e.Graphics.ScaleTransform(1.0, 2.0)

                                e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())

                                e.Graphics.ScaleTransform(1.0, 0.5)
                                lineF = pu
                                x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                            Else
                                e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                                x = x + (segment.Length + (pos - spacer) * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                            End If
                            spacer = pos + 2
                        Else
                            spacer = spacer + 2
                        End If

                        ' Once the pending text has been drawn, the pen returns to a regular font
                        ' of the current size.
                        printFont = New Font(StringTable.e(), fontSize, FontStyle.Regular)
                    End If

                    ' Opens a divider section of 6-point text; its closing marker, Text30636,
                    ' draws the section stretched to twice the height.
                    If Mid(line, pos, 2) = StringTable.Text30635() Then
                        Divider = True
                        fontSize = 6
                        dividerStart = pos + 2
                        markerCount = markerCount + 2

                        If pos > spacer Then
                            'print before and continue
                            segment = Mid(line, spacer, pos - spacer)
                            e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                            x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                            spacer = pos + 2
                        Else
                            spacer = spacer + 2
                        End If
                        printFont = New Font(StringTable.e(), fontSize, FontStyle.Regular)
                    End If

                    If Mid(line, pos, 1) = StringTable.Text30636() Then

                        If Bold And Underline = True Then
                            style = FontStyle.Bold Or FontStyle.Underline
                        ElseIf Bold And Not Underline = True Then
                            style = FontStyle.Bold
                        ElseIf Underline And Not Bold = True Then
                            style = FontStyle.Underline
                        Else
                            style = FontStyle.Regular
                        End If

                        Divider = False
                        resetFlag = 1
                        markerCount = markerCount + 1

                        If pos > spacer Then

                            If pos > spacer Then
                                segment = Mid(line, spacer, pos - spacer)
                            Else
                                segment = Mid(line, dividerStart, pos - dividerStart)
                            End If

                            pu = lineF

                            lineF = lineF / 2
                            printFont = New Font(StringTable.e(), fontSize, style)
                            e.Graphics.ScaleTransform(1.0, 2.0)

                            e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())

                            e.Graphics.ScaleTransform(1.0, 0.5)
                            lineF = pu
                            x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)

                            ' Text30636 is a single character, so spacer moves one position past
                            ' it.
                            spacer = pos + 1
                        Else
                            spacer = spacer + 1
                        End If
                        ' Closing a divider always returns to 10 points, whatever size was active
                        ' before it opened.
                        fontSize = 10
                        printFont = New Font(StringTable.e(), fontSize, FontStyle.Regular)
                    End If

                    ' Works like Text30635 but at 8 points; its closing marker, Text30638,
                    ' stretches by 1.2 instead of 2.
                    If Mid(line, pos, 2) = StringTable.Text30637() Then
                        Divider = True
                        fontSize = 8
                        dividerStart = pos + 2

                        markerCount = markerCount + 2
                        If pos > spacer Then
                            'print before and continue
                            segment = Mid(line, spacer, pos - spacer)
                            e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                            x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                            spacer = pos + 2
                        Else
                            spacer = spacer + 2
                        End If
                        printFont = New Font(StringTable.e(), fontSize, FontStyle.Regular)
                    End If


                    If Mid(line, pos, 2) = StringTable.Text30638() Then

                        If Bold And Underline = True Then
                            style = FontStyle.Bold Or FontStyle.Underline
                        ElseIf Bold And Not Underline = True Then
                            style = FontStyle.Bold
                        ElseIf Underline And Not Bold = True Then
                            style = FontStyle.Underline
                        Else
                            style = FontStyle.Regular
                        End If

                        Divider = False
                        resetFlag = 1
                        markerCount = markerCount + 1

                        If pos > spacer Then

                            If pos > spacer Then
                                segment = Mid(line, spacer, pos - spacer)
                            Else
                                segment = Mid(line, dividerStart, pos - dividerStart)
                            End If

                            pu = lineF

                            ' Dividing by 1.2 before scaling y by 1.2 keeps the baseline in place.
                            ' 0.83334 is about 1/1.2, so the following scale very nearly restores
                            ' the earlier transform (1.2 * 0.83334 = 1.000008).
                            lineF = lineF / 1.2
                            printFont = New Font(StringTable.e(), fontSize, style)
                            e.Graphics.ScaleTransform(1.0, 1.2)

                            e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())

                            e.Graphics.ScaleTransform(1.0, 0.83334)
                            lineF = pu
                            x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)

                            spacer = pos + 2
                        Else
                            spacer = spacer + 2
                        End If
                        fontSize = 10
                        printFont = New Font(StringTable.e(), fontSize, FontStyle.Regular)
                    End If


                    ' Opens underline. The underline style is applied only when the closing marker
                    ' Text30640 is reached.
                    If Mid(line, pos, 3) = StringTable.Text30639() Then
                        Underline = True
                        markerCount = markerCount + 3
                        If pos > spacer Then
                            segment = Mid(line, spacer, pos - spacer)
                            If Divider = True Then
                                pu = lineF
                                'Enlarge the text if we are in divider mode
                                lineF = lineF / 2
                                printFont = New Font(StringTable.e(), fontSize, style)
                                e.Graphics.ScaleTransform(1.0, 2.0)
                                e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                                e.Graphics.ScaleTransform(1.0, 0.5)
                                lineF = pu
                            Else
                                'If not then print as normal
                                e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                            End If
                            x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                            spacer = pos + 3
                        Else
                            spacer = spacer + 3
                        End If
                    End If

                    If Mid(line, pos, 3) = StringTable.Text30640() Then

                        If Bold And Underline = True Then
                            style = FontStyle.Bold Or FontStyle.Underline
                        ElseIf Bold And Not Underline = True Then
                            style = FontStyle.Bold
                        ElseIf Underline And Not Bold = True Then
                            style = FontStyle.Underline
                        Else
                            style = FontStyle.Regular
                        End If

                        Underline = False
                        If pos > 1 AndAlso Mid(line, pos - 1, 1) = StringTable.GetString1155() Then
                            Mid(line, pos - 1, 1) = StringTable.CachedText1435()
                        End If
                        printFont = New Font(StringTable.e(), fontSize, style)
                        markerCount = markerCount + 3
                        If pos > spacer Then

                            segment = Mid(line, spacer, pos - spacer)
                            If Wide = True Then
                                pd = x
                                x = x / 2
                                e.Graphics.ScaleTransform(2.0, 1.0)

                                e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                                e.Graphics.ScaleTransform(0.5, 1.0)
                                x = pd
                                x = x + (segment.Length + (pos - spacer) * 0.093) * (printFont.GetHeight(e.Graphics) / 2) * 2
                            ElseIf Divider = True Then
                                pu = lineF
                                'Enlarge the text if we are in divider mode
                                lineF = lineF / 2
                                printFont = New Font(StringTable.e(), fontSize, style)
                                e.Graphics.ScaleTransform(1.0, 2.0)
                                e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                                e.Graphics.ScaleTransform(1.0, 0.5)
                                lineF = pu
                                x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                            Else
                                'If not then print as normal
                                e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                                x = x + (segment.Length + (pos - spacer) * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                            End If

                            spacer = pos + 3
                        Else
                            spacer = spacer + 3
                        End If
                        ' After underline ends, the font falls back to bold while a bold section
                        ' is still open, and to regular otherwise.
                        If Bold = True Then
                            style = FontStyle.Bold
                        Else
                            style = FontStyle.Regular
                        End If
                        printFont = New Font(StringTable.e(), fontSize, style)
                    End If

                    ' Opens wide text. Text before this marker is drawn normally, and the
                    ' stretched drawing happens at the closing marker Text30642.
                    If Mid(line, pos, 3) = StringTable.Text30641() Then
                        Wide = True
                        markerCount = markerCount + 3
                        If pos > spacer Then
                            'print before and continue
                            segment = Mid(line, spacer, pos - spacer)
                            lastspacer = startline
                            e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                            x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                            spacer = pos + 3
                        Else
                            spacer = spacer + 3
                        End If
                        printFont = New Font(StringTable.e(), fontSize, FontStyle.Regular)
                    End If

                    ' Closes wide text. The pending segment is always drawn at double width here,
                    ' with the same halve, draw and restore steps as above, in a style taken from
                    ' the Bold and Underline flags.
                    If Mid(line, pos, 3) = StringTable.Text30642() Then

                        If Bold And Underline = True Then
                            If Mid(line, pos - 1, 1) = StringTable.GetString1155() Then
                                Mid(line, pos - 1, 1) = StringTable.CachedText1435()
                            End If

                            style = FontStyle.Bold Or FontStyle.Underline

                        ElseIf Bold And Not Underline = True Then
                            style = FontStyle.Bold

                        ElseIf Underline And Not Bold = True Then
                            style = FontStyle.Underline

                        Else
                            style = FontStyle.Regular
                        End If
                        printFont = New Font(StringTable.e(), fontSize, style)
                        Wide = False
                        markerCount = markerCount + 3
                        If pos > spacer Then
                            segment = Mid(line, spacer, pos - spacer)
                            pd = x
                            x = x / 2
                            e.Graphics.ScaleTransform(2.0, 1.0)

                            e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                            e.Graphics.ScaleTransform(0.5, 1.0)
                            x = pd

                            x = x + (segment.Length + (pos - spacer) * 0.093) * (printFont.GetHeight(e.Graphics) / 2) * 2
                            spacer = pos + 3
                        Else
                            spacer = spacer + 3
                        End If
                        printFont = New Font(StringTable.e(), fontSize, FontStyle.Regular)
                    End If
                    ' Switches to 5.5-point regular text for what follows, until Text30644 or
                    ' another marker changes the font.
                    If Mid(line, pos, 1) = StringTable.Text30643() Then
                        markerCount = markerCount + 1

                        If pos > spacer Then
                            segment = Mid(line, spacer, pos - spacer)
                            e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                            x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                            spacer = pos + 1
                        Else
                            spacer = spacer + 1
                        End If
                        fontSize = 5.5
                        printFont = New Font(StringTable.e(), fontSize, FontStyle.Regular)
                        lineF = lineF - lineQ
                        lineF = lineF + lineQ


                    End If

                    ' Ends a small-text run: the pending segment is drawn at 5.5 points, then the
                    ' font returns to 10-point regular.
                    If Mid(line, pos, 1) = StringTable.Text30644() Then
                        resetFlag = 1
                        fontSize = 10

                        markerCount = markerCount + 1
                        printFont = New Font(StringTable.e(), fontSize, FontStyle.Regular)

                        If pos > spacer Then

                            segment = Mid(line, spacer, pos - spacer)
                            fontSize = 5.5
                            printFont = New Font(StringTable.e(), fontSize, FontStyle.Regular)
                            e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                            x = x + (segment.Length + segment.Length * 0.093) * (printFont.GetHeight(e.Graphics) / 2)
                            spacer = pos + 1
                        Else
                            spacer = spacer + 1
                        End If

                        fontSize = 10
                        printFont = New Font(StringTable.e(), fontSize, FontStyle.Regular)
                    End If

                Next

                ' Draws whatever follows the last marker. After a full scan pos is one past the
                ' last character, so for a line ABC with no markers, spacer 1 and pos 4 select the
                ' whole line. After a form feed spacer equals pos, so this step is skipped.
                If pos > spacer Then
                    markerCount = markerCount + 1

                    segment = Mid(line, spacer, pos - spacer)

                    If Not PrintMode <> 1 Then

                        ' PrintMode 1 fits the trailing text, in bold, to the line's full length
                        ' with markers counted. 800 / 100 characters gives 8 points, while 800 /
                        ' 50 = 16 is capped at 10. When wideMode is 1 the budget is 1140 instead.
                        ' startline keeps the size so it can set the next line's step.
                        If Not wideMode = 1 Then
                            fontSize = 800 / line.Length
                        Else
                            fontSize = 1140 / line.Length
                        End If
                        If fontSize > 10 Then
                            fontSize = 10
                        End If
                        startline = fontSize
                        printFont = New Font(StringTable.e(), fontSize, FontStyle.Bold)
                    End If


                    e.Graphics.DrawString(segment, printFont, Brushes.Black, x, lineF, New StringFormat())
                    x = x + ((segment.Length * (printFont.GetHeight(e.Graphics) / 2)))
                    spacer = pos + 1
                End If

                ' This line's baseline becomes the base for the next line.
                lineok = lineF

                linenumber = linenumber + 1
                ' A form feed ends the page after its line; the rest of the file waits for the
                ' next PrintPage call.
                If textmode = True Then
                    Exit Do
                End If

            Loop

            Document.PrinterSettings.DefaultPageSettings.Landscape = True 'finalize orientation

            ' More pages follow when the loop stopped at the bottom bound or at a form feed; only
            ' a Nothing line, meaning the file ran out, ends the job.
            If Not line Is Nothing Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If

        End Sub

    End Class
End Namespace
