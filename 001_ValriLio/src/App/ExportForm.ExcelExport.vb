' Builds an Excel report from database query results by driving Excel through COM interop. It
' opens a template workbook, fills the first worksheet row by row, saves it under the output
' folder and passes the saved path to DataHelpers.RunProgram. Data is written only when
' ChosenIndex equals ExpectedValue; otherwise the template is saved unchanged. The handler walks a
' range of section numbers, and the section number selects one of two layouts. In the first, a
' summary query on the shared DataHelpers.ConnectionHolder3 connection is followed by a detail
' query for each summary record, keyed by the class field _currentIndex. In the second, one flat
' query per section writes a single header and then the records. A single local counter, rowIndex,
' is the cursor into the sheet, and handlers at the row, record, section and export levels let a
' failing query or field leave the rest of the export running.
Imports Microsoft.Office.Interop
Imports App.Forms
Imports Localization

Namespace App
    Partial Public Class ExportForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Has an event-handler signature, but neither sender nor e is read. The whole export runs
        ''' synchronously on the calling thread, so the form stays busy until every section has been
        ''' written and the file saved. Nothing is returned. A successful run ends with the saved
        ''' file handed to DataHelpers.RunProgram, and any failure ends with a message box.
        ''' </summary>
        Private Sub ExportToExcel(sender As Object, e As EventArgs)
            ' Outermost handler. Anything thrown outside the inner handlers ends up here and is
            ' reported with only its error text. Examples are failing to create the Excel
            ' instance, or an error while fetching the first workbook or worksheet.
            Try
                ' Starts a new Excel instance through COM. Three paths each end by calling Quit on
                ' this object: the template-open failure, the normal save and the save failure.
                Dim excelApp As Excel.Application = New Excel.ApplicationClass()
                Dim workbook As Excel.Workbook = Nothing
                Dim sheet As Excel.Worksheet = Nothing
                ' Row cursor for the whole sheet, 1-based like Excel rows. Blocks increment it
                ' before writing a row. The extra increments after each record or flat section
                ' push it one past the last written row, which leaves a single empty row before
                ' the next block starts.
                Dim rowIndex As Integer = 1
                ' Its starting value is replaced for every section by the IIf chain in the loop
                ' before it is read. It only feeds the progress status text and the section title
                ' cells.
                Dim sectionTitle As String = StringTable.DefaultTitle()
                ' Local command and reader shared by every nested detail query and by the three
                ' flat sections. They are reassigned for each query and released through
                ' DataHelpers.CloseReader after each block. The per-section summary query is kept
                ' in DataHelpers.ConnectionHolder3 instead, so the two can be open at the same
                ' time.
                Dim command As OleDb.OleDbCommand
                Dim reader As OleDb.OleDbDataReader
                ' RGB packs red + green*256 + blue*65536, the same layout Excel's Font.Color and
                ' Interior.Color take. So 57 + 76*256 + 238*65536 = 15617081 is passed straight
                ' through. It is used only as the text colour of column-header rows.
                Dim headerColor As Integer = RGB(57, 76, 238)
                ' All three components are equal, so the value is 224*65793 = 14737632. It fills
                ' the background of every section title band and every column-header row. Data
                ' rows keep whatever formatting the template gives them.
                Dim fillColor As Integer = RGB(224, 224, 224)
                ' The output file name is composed from DataHelpers.OutputFolder and
                ' DataHelpers.OutputFileName with two StringTable pieces. It is computed once, so
                ' the delete, the SaveAs and the hand-off to RunProgram at the end all refer to
                ' the same path.
                Dim outputPath As String = DataHelpers.OutputFolder & StringTable.GetString13840() & DataHelpers.OutputFileName & StringTable.GetString13841()
                ' A separate handler, so a missing or unreadable template gets its own message and
                ' Excel is shut down before any data work begins.
                Try
                    ' Opens the template from DataHelpers.TemplateFolder. The returned workbook is
                    ' not kept here; it is fetched from the Workbooks collection just below.
                    excelApp.Workbooks.Open(DataHelpers.TemplateFolder & StringTable.GetString13842())
                Catch ex As Exception
                    ' Err.Description holds the caught exception's text because Visual Basic fills
                    ' the Err object when a Catch block is entered. The message is a StringTable
                    ' prefix followed by that text.
                    MsgBox(StringTable.GetString13843() & Err.Description, MsgBoxStyle.Information)
                    ' Quitting before Exit Sub keeps the Excel process started above from staying
                    ' alive when the template cannot be opened.
                    excelApp.Quit()
                    Exit Sub
                End Try
                ' Excel collections are 1-based. This relies on the newly started instance holding
                ' only the template, so that index 1 is the file opened just above.
                workbook = excelApp.Workbooks(1)
                ' Turns off Excel's compatibility checker for this workbook, so the SaveAs at the
                ' end is not held up by that check's dialog.
                workbook.CheckCompatibility = False
                ' Worksheets returns Object-typed items, hence the CType. All output goes to the
                ' first sheet of the template.
                sheet = CType(workbook.Worksheets(1), Excel.Worksheet)
                ' Only when ChosenIndex equals ExpectedValue is any data written. In every other
                ' case the save block below still runs, so the template comes out under outputPath
                ' with no added rows.
                If ChosenIndex = ExpectedValue Then
                    ' Writes through late binding: CallByName with CallType.Let sets the property
                    ' named by StringTable.CellValueProperty on the range that Cells returns.
                    ' Every column key used in this method is passed both as a Cells column
                    ' argument and, joined with a row number, as an A1-style Range reference, so
                    ' each key must be valid in both forms.
                    CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13581())
                    ' Moves the cursor to row 2. Each section adds its own increment before its
                    ' title, so row 2 stays empty and the first section that has rows puts its
                    ' title on row 3.
                    rowIndex += 1
                    ' Covers the progress form and the whole section loop. If this handler is
                    ' reached, the remaining sections are skipped, but the save block below still
                    ' runs with whatever was written so far.
                    Try
                        ' Shown before any query, so the user sees progress while the export keeps
                        ' the form busy.
                        My.Forms.ProgressForm.Start(StringTable.DefaultTitle())
                        ' Maximum is the last section number, and each section calls PerformStep
                        ' once with Step 1. For example, with a loop starting at 1 and ModeRefresh
                        ' equal to 6, six steps take a Value that starts at 0 up to the Maximum of
                        ' 6. PerformStep does not push Value past Maximum.
                        My.Forms.ProgressForm.ProgressBar.Maximum = ModeRefresh
                        My.Forms.ProgressForm.ProgressBar.Step = 1
                        ' Walks every section number from DetailModeValue to ModeRefresh
                        ' inclusive. Numbers that match a Case in the Select below are exported.
                        ' Any number in between that matches no Case still steps the progress bar
                        ' and updates the status text, but writes nothing to the sheet.
                        For i As Integer = DetailModeValue To ModeRefresh
                            ' Per-section handler. A query or sheet error in one section reports
                            ' the section number and error text, and the loop goes on to the next
                            ' section.
                            Try
                                ' IIf evaluates all of its arguments, so every StringTable lookup
                                ' in the chain runs on each pass. The tests run in order, so the
                                ' first constant equal to i decides the title; for example, i =
                                ' ModeEdit (when it differs from DetailModeValue) yields
                                ' GetString13845. ModeRefresh has no test of its own, so when it
                                ' differs from the other constants its section, like any unmatched
                                ' number, gets StringTable.Text6889.
                                sectionTitle = IIf(i = DetailModeValue, StringTable.GetString13844(), IIf(i = ModeEdit, StringTable.GetString13845(), IIf(i = ModeDelete, StringTable.GetString13846(), IIf(i = FourthLineKey, StringTable.GetString13847(), IIf(i = FifthLineKey, StringTable.GetString13848(), StringTable.Text6889())))))
                                ' The bar is stepped before the section's work, so it shows a
                                ' section as done while that section is still being exported.
                                My.Forms.ProgressForm.PerformStep()
                                ' The status text is a StringTable prefix, the section title and a
                                ' StringTable suffix.
                                My.Forms.ProgressForm.StatusLabel.Text = StringTable.GetString13849() & sectionTitle & StringTable.GetString13850()
                                ' Forces an immediate repaint of the label. Without it the new
                                ' text would not show while the export keeps the message loop
                                ' busy.
                                My.Forms.ProgressForm.StatusLabel.Refresh()
                                ' Dispatches on the section number. Three sections share the
                                ' summary-plus-detail layout driven by
                                ' DataHelpers.ConnectionHolder3. The other three each run one flat
                                ' query with a fixed column layout.
                                Select Case i
                                    ' A Visual Basic Select Case takes the first Case whose list
                                    ' contains i. If any of these three constants shared a value
                                    ' with ModeDelete, FourthLineKey or FifthLineKey, this branch
                                    ' would handle that number.
                                    Case DetailModeValue, ModeEdit, ModeRefresh
                                        ' Summary query for the section. Its text is built by
                                        ' appending DataHelpers.CompanyId, BatchNumber,
                                        ' ChosenIndex and the section number i between StringTable
                                        ' fragments. The command and reader are stored on
                                        ' DataHelpers.ConnectionHolder3 as shared state, and the
                                        ' detail queries below run on the same connection while
                                        ' this reader is open.
                                        DataHelpers.ConnectionHolder3.Command = New OleDb.OleDbCommand(StringTable.GetString13851() & DataHelpers.CompanyId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & i, DataHelpers.ConnectionHolder3.Connection)
                                        ' This reader stays open for the whole record loop. Each
                                        ' detail reader opened inside the loop uses the same
                                        ' connection and is closed through CloseReader before this
                                        ' reader moves to the next record.
                                        DataHelpers.ConnectionHolder3.Reader = DataHelpers.ConnectionHolder3.Command.ExecuteReader()
                                        ' Loads the first record before the HasRows test, so the
                                        ' Do ... Loop While below processes the current record
                                        ' first and advances only at the bottom. An extra Read
                                        ' before the loop would skip a record.
                                        DataHelpers.ConnectionHolder3.Reader.Read()
                                        ' HasRows tells whether the result set has any rows,
                                        ' whatever the reader's position. An empty summary writes
                                        ' neither the section title nor any header, so empty
                                        ' sections take no space in the sheet.
                                        If DataHelpers.ConnectionHolder3.Reader.HasRows Then
                                            rowIndex += 1
                                            ' The section title goes in the first column of a new
                                            ' row. That row is then bolded, merged and filled
                                            ' across the eight summary columns.
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, sectionTitle)
                                            ' The range ends are A1-style strings, each a column
                                            ' key joined with the row number. With rowIndex 7, for
                                            ' example, both ends are a key followed by 7, giving a
                                            ' single-row band from the first key to ColumnKey8.
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey8() & rowIndex).Font.Bold = True
                                            ' Merging keeps the value of the upper-left cell,
                                            ' which holds the title just written; the other cells
                                            ' in the band are still empty at this point.
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey8() & rowIndex).Merge()
                                            ' The fill is set after the merge and covers the whole
                                            ' merged title band.
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey8() & rowIndex).Interior.Color = fillColor
                                            ' One pass per summary record. The condition at the
                                            ' bottom advances ConnectionHolder3.Reader, and its
                                            ' False result is what ends the loop.
                                            Do
                                                ' Per-record handler. An exception reports its text
                                                ' and the loop continues with the next summary
                                                ' record. Rows already written for the failing
                                                ' record stay in the sheet, and the trailing
                                                ' empty-row increment for that record is skipped.
                                                Try
                                                    If DataHelpers.ConnectionHolder3.Reader.HasRows Then
                                                        rowIndex += 1
                                                        ' Every summary record gets its own eight-column
                                                        ' header row, directly followed by its data row, so
                                                        ' headers repeat once per record rather than once
                                                        ' per section.
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13586())
                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13777())
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13779())
                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13590())
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString823())
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.HeaderText6())
                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13769())
                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13780())

                                                        ' Header styling puts headerColor text on a
                                                        ' fillColor background across the same eight columns
                                                        ' as the title band above.
                                                        sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey8() & rowIndex).Font.Color = headerColor
                                                        sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey8() & rowIndex).Interior.Color = fillColor
                                                        ' The data row goes directly under the header. Each
                                                        ' field goes through ToString, so a DBNull field
                                                        ' becomes an empty string and an empty cell.
                                                        rowIndex += 1
                                                        ' Field names come from StringTable. A name missing
                                                        ' from the result set makes the reader throw, and
                                                        ' the per-record Catch reports it, leaving this data
                                                        ' row partly filled.
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13852()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13853()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13854()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13855()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13856()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13857()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13858()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13859()).ToString)

                                                        ' Stores the value of field GetText3667 in the class
                                                        ' field _currentIndex, which is appended to the text
                                                        ' of the detail query for this record. It is
                                                        ' overwritten for every summary record and still
                                                        ' holds the last one after the method returns.
                                                        _currentIndex = DataHelpers.ConnectionHolder3.Reader(StringTable.GetText3667())
                                                        ' Detail dispatch by section. DetailModeValue always
                                                        ' runs one fixed detail query. ModeEdit and
                                                        ' ModeRefresh pick the query and column layout from
                                                        ' the record's GetString13853 field.
                                                        Select Case i
                                                            Case DetailModeValue
                                                                ' The detail command text is a StringTable prefix
                                                                ' with _currentIndex appended. It runs on the same
                                                                ' connection as the summary reader, which is still
                                                                ' open.
                                                                command = New OleDb.OleDbCommand(StringTable.GetString13613() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                reader = command.ExecuteReader()
                                                                ' Uses the same read-then-test pattern as the
                                                                ' summary: the first detail row is loaded before
                                                                ' HasRows, so the loop body writes it before
                                                                ' advancing.
                                                                reader.Read()
                                                                ' When the detail query returns no rows, no detail
                                                                ' header is written either. The record then consists
                                                                ' of only its summary header and data row.
                                                                If reader.HasRows Then
                                                                    rowIndex += 1
                                                                    ' Detail header row. Every detail block in this
                                                                    ' method starts its header with GetString13605 in
                                                                    ' the first column, and the other titles sit in the
                                                                    ' same columns the detail rows fill below.
                                                                    CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                    CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetText3659())
                                                                    CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13607())
                                                                    CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13608())
                                                                    CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13609())
                                                                    CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13614())
                                                                    CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())
                                                                    CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13612())

                                                                    ' Colours the detail header across its eight
                                                                    ' columns. In every block the range end key has to
                                                                    ' match the last column written in that header;
                                                                    ' adding or removing a column means changing this
                                                                    ' end key as well, or the colouring will cover a
                                                                    ' different width.
                                                                    sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey8() & rowIndex).Font.Color = headerColor
                                                                    sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey8() & rowIndex).Interior.Color = fillColor

                                                                    ' Writes one row per detail record. The inner Try
                                                                    ' has an empty Catch, so a field error leaves that
                                                                    ' row partly written, keeps the already-incremented
                                                                    ' rowIndex and moves on to the next detail record
                                                                    ' without a message.
                                                                    Do
                                                                        Try
                                                                            If reader.HasRows Then
                                                                                rowIndex += 1
                                                                                ' The first detail column is GetString1059 joined
                                                                                ' with field GetString13860. The three flat sections
                                                                                ' write the same field without this prefix.
                                                                                CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13857()).ToString)
                                                                                CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13859()).ToString)
                                                                                CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString4654()).ToString)
                                                                            End If
                                                                        Catch
                                                                        End Try
                                                                    Loop While reader.Read()
                                                                End If
                                                                ' Releases the detail command and reader, passing
                                                                ' Nothing as the third argument. It runs whether or
                                                                ' not any detail rows were found.
                                                                DataHelpers.CloseReader(command, reader, Nothing)
                                                            ' For ModeEdit records, the GetString13853 field
                                                            ' picks the detail query and column layout. The data
                                                            ' row above wrote the same field into the ColumnKey2
                                                            ' cell.
                                                            Case ModeEdit
                                                                ' The field value is compared as a string against
                                                                ' StringTable values. A record whose value matches
                                                                ' none of the Cases gets no detail block, only its
                                                                ' header and data rows, followed by the usual empty
                                                                ' row.
                                                                Select Case DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13853()).ToString
                                                                    ' Three values share this six-column layout, which
                                                                    ' runs from the first column key to CachedText1208.
                                                                    Case StringTable.GetString13624(), StringTable.GetString13625(), StringTable.GetString13626()
                                                                        ' The command prefix GetString13627 is also used by
                                                                        ' the GetString13692 case of the ModeRefresh
                                                                        ' section. That case writes the same six fields in
                                                                        ' the same order but with different header titles.
                                                                        command = New OleDb.OleDbCommand(StringTable.GetString13627() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                        reader = command.ExecuteReader()
                                                                        reader.Read()
                                                                        If reader.HasRows Then
                                                                            rowIndex += 1
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13618())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13628())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13629())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13612())

                                                                            ' This header has six columns, so the colour range
                                                                            ' stops at CachedText1208 rather than ColumnKey8.
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Font.Color = headerColor
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Interior.Color = fillColor

                                                                            Do
                                                                                Try
                                                                                    If reader.HasRows Then
                                                                                        rowIndex += 1
                                                                                        ' The field order after the prefixed first column is
                                                                                        ' GetString13854, GetString13861, GetString13857,
                                                                                        ' GetString13855, GetString13862. This differs from
                                                                                        ' the DetailModeValue block, so header titles and
                                                                                        ' field reads here have to be changed together.
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13857()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                    End If
                                                                                Catch
                                                                                End Try
                                                                            Loop While reader.Read()
                                                                        End If
                                                                        ' Each Case closes its own detail reader before
                                                                        ' control returns to the summary loop. This keeps
                                                                        ' only the summary reader open on the shared
                                                                        ' connection when it advances.
                                                                        DataHelpers.CloseReader(command, reader, Nothing)
                                                                    ' A single value selects a five-column layout that
                                                                    ' ends at CachedText1434.
                                                                    Case StringTable.GetString13630()
                                                                        ' Uses its own command prefix, GetString13631, keyed
                                                                        ' by _currentIndex like every detail query.
                                                                        command = New OleDb.OleDbCommand(StringTable.GetString13631() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                        reader = command.ExecuteReader()
                                                                        reader.Read()
                                                                        If reader.HasRows Then
                                                                            rowIndex += 1
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13618())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13632())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13612())

                                                                            ' The colour range ends at CachedText1434, matching
                                                                            ' the five header cells written above.
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1434() & rowIndex).Font.Color = headerColor
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1434() & rowIndex).Interior.Color = fillColor

                                                                            Do
                                                                                Try
                                                                                    If reader.HasRows Then
                                                                                        rowIndex += 1
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                    End If
                                                                                Catch
                                                                                End Try
                                                                            Loop While reader.Read()
                                                                        End If
                                                                        DataHelpers.CloseReader(command, reader, Nothing)
                                                                    ' Four values share a seven-column layout that ends
                                                                    ' at ColumnKey7 and is queried with prefix
                                                                    ' GetString13637.
                                                                    Case StringTable.GetString13633(), StringTable.GetString13634(), StringTable.GetString13635(), StringTable.GetString13636()
                                                                        command = New OleDb.OleDbCommand(StringTable.GetString13637() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                        reader = command.ExecuteReader()
                                                                        reader.Read()
                                                                        If reader.HasRows Then
                                                                            rowIndex += 1
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13618())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13619())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13620())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13638())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13612())

                                                                            ' Seven header cells are coloured, from the first
                                                                            ' key to ColumnKey7.
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey7() & rowIndex).Font.Color = headerColor
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey7() & rowIndex).Interior.Color = fillColor

                                                                            Do
                                                                                Try
                                                                                    If reader.HasRows Then
                                                                                        rowIndex += 1
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString4654()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6952()).ToString)
                                                                                    End If
                                                                                Catch
                                                                                End Try
                                                                            Loop While reader.Read()
                                                                        End If
                                                                        DataHelpers.CloseReader(command, reader, Nothing)
                                                                    ' A single value selects a sixteen-column layout,
                                                                    ' from the first key to CachedText1210, queried with
                                                                    ' prefix GetString13640.
                                                                    Case StringTable.GetString13639()
                                                                        command = New OleDb.OleDbCommand(StringTable.GetString13640() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                        reader = command.ExecuteReader()
                                                                        reader.Read()
                                                                        If reader.HasRows Then
                                                                            rowIndex += 1
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13641())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13642())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13643())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13644())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13645())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13647())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, StringTable.CachedText6067())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.GetString3807()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13648())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey10()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13649())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey11()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13651())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1209()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13653())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.GetText3650()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13655())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.GetString1102()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13657())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2147()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1210()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13612())

                                                                            ' All sixteen header cells are coloured as one
                                                                            ' range. The detail rows below fill the same sixteen
                                                                            ' columns.
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1210() & rowIndex).Font.Color = headerColor
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1210() & rowIndex).Interior.Color = fillColor

                                                                            Do
                                                                                Try
                                                                                    If reader.HasRows Then
                                                                                        rowIndex += 1
                                                                                        ' This layout reads many more fields, including
                                                                                        ' Text6952, Text6955, Text6958, GetString1019 and
                                                                                        ' GetString13863 to GetString13866. Each read must
                                                                                        ' stay in the column under its matching header
                                                                                        ' title.
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString4654()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6952()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6955()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.GetString3807()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13857()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey10()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13859()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey11()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6958()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1209()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString1019()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.GetText3650()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13863()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.GetString1102()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13864()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2147()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13865()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1210()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13866()).ToString)
                                                                                    End If
                                                                                Catch
                                                                                End Try
                                                                            Loop While reader.Read()
                                                                        End If
                                                                        DataHelpers.CloseReader(command, reader, Nothing)
                                                                    ' Two values share a twelve-column layout that ends
                                                                    ' at CachedText1209 and is queried with prefix
                                                                    ' GetString13661.
                                                                    Case StringTable.GetString13660(), StringTable.GetString13685()
                                                                        command = New OleDb.OleDbCommand(StringTable.GetString13661() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                        reader = command.ExecuteReader()
                                                                        reader.Read()
                                                                        If reader.HasRows Then
                                                                            rowIndex += 1
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13662())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13663())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13664())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13642())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13643())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13665())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13666())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.GetString3807()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13667())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey10()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13668())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey11()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1209()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13612())

                                                                            ' Twelve header cells are coloured, ending at
                                                                            ' CachedText1209.
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1209() & rowIndex).Font.Color = headerColor
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1209() & rowIndex).Interior.Color = fillColor

                                                                            Do
                                                                                Try
                                                                                    If reader.HasRows Then
                                                                                        rowIndex += 1
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString4654()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6952()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13857()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.GetString3807()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13859()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey10()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6958()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey11()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6955()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1209()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13865()).ToString)
                                                                                    End If
                                                                                Catch
                                                                                End Try
                                                                            Loop While reader.Read()
                                                                        End If
                                                                        DataHelpers.CloseReader(command, reader, Nothing)
                                                                    ' Seven-column layout ending at ColumnKey7, queried
                                                                    ' with prefix GetString13670. The GetString13704
                                                                    ' case of the ModeRefresh section uses the same
                                                                    ' prefix.
                                                                    Case StringTable.GetString13669()
                                                                        command = New OleDb.OleDbCommand(StringTable.GetString13670() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                        reader = command.ExecuteReader()
                                                                        reader.Read()
                                                                        If reader.HasRows Then
                                                                            rowIndex += 1
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.HeaderTextAlt())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13671())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13672())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13673())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13612())

                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey7() & rowIndex).Font.Color = headerColor
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey7() & rowIndex).Interior.Color = fillColor

                                                                            Do
                                                                                Try
                                                                                    If reader.HasRows Then
                                                                                        rowIndex += 1
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13857()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString4654()).ToString)
                                                                                    End If
                                                                                Catch
                                                                                End Try
                                                                            Loop While reader.Read()
                                                                        End If
                                                                        DataHelpers.CloseReader(command, reader, Nothing)
                                                                    ' Two values select the widest layout in this
                                                                    ' method: eighteen columns from the first key to
                                                                    ' CachedText1438, queried with prefix
                                                                    ' GetString13676.
                                                                    Case StringTable.GetString13674(), StringTable.GetString13675()
                                                                        command = New OleDb.OleDbCommand(StringTable.GetString13676() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                        reader = command.ExecuteReader()
                                                                        reader.Read()
                                                                        If reader.HasRows Then
                                                                            rowIndex += 1
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13678())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13641())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13642())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13643())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13644())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13645())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13647())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.GetString3807()), StringTable.CellValueProperty(), CallType.Let, StringTable.CachedText6067())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey10()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13648())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey11()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13649())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1209()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13680())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.GetText3650()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13651())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.GetString1102()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13653())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2147()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13655())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1210()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13657())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.GetText3649()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1438()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13612())

                                                                            ' The colour covers all eighteen header cells.
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1438() & rowIndex).Font.Color = headerColor
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1438() & rowIndex).Interior.Color = fillColor

                                                                            Do
                                                                                Try
                                                                                    If reader.HasRows Then
                                                                                        rowIndex += 1
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                        ' Only this layout reads GetString13867 and
                                                                                        ' GetString13868. Apart from those two added
                                                                                        ' columns, its fields follow the same order as the
                                                                                        ' sixteen-column GetString13639 layout.
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13867()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString4654()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6952()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6955()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.GetString3807()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey10()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13857()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey11()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13859()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1209()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13868()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.GetText3650()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6958()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.GetString1102()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString1019()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2147()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13863()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1210()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13864()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.GetText3649()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13865()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1438()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13866()).ToString)
                                                                                    End If
                                                                                Catch
                                                                                End Try
                                                                            Loop While reader.Read()
                                                                        End If
                                                                        DataHelpers.CloseReader(command, reader, Nothing)
                                                                    ' A single value selects an eight-column layout that
                                                                    ' ends at ColumnKey8 and is queried with prefix
                                                                    ' GetString13682.
                                                                    Case StringTable.GetString13681()
                                                                        command = New OleDb.OleDbCommand(StringTable.GetString13682() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                        reader = command.ExecuteReader()
                                                                        reader.Read()
                                                                        If reader.HasRows Then
                                                                            rowIndex += 1
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.HeaderTextAlt())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13678())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13671())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13683())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13684())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13612())

                                                                            ' Eight header cells are coloured, the same width as
                                                                            ' the summary header.
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey8() & rowIndex).Font.Color = headerColor
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey8() & rowIndex).Interior.Color = fillColor

                                                                            Do
                                                                                Try
                                                                                    If reader.HasRows Then
                                                                                        rowIndex += 1
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6952()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13857()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString4654()).ToString)
                                                                                    End If
                                                                                Catch
                                                                                End Try
                                                                            Loop While reader.Read()
                                                                        End If
                                                                        DataHelpers.CloseReader(command, reader, Nothing)
                                                                End Select
                                                            ' ModeRefresh records are dispatched on the same
                                                            ' GetString13853 field, but against this section's
                                                            ' own list of StringTable values. As in ModeEdit, an
                                                            ' unmatched value writes no detail block.
                                                            Case ModeRefresh
                                                                Select Case DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13853()).ToString
                                                                    ' Uses the GetString13627 prefix and the same
                                                                    ' six-field order as the first ModeEdit layout, but
                                                                    ' with its own header titles.
                                                                    Case StringTable.GetString13692()
                                                                        command = New OleDb.OleDbCommand(StringTable.GetString13627() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                        reader = command.ExecuteReader()
                                                                        reader.Read()
                                                                        If reader.HasRows Then
                                                                            rowIndex += 1
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13693())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13694())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13695())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13612())

                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Font.Color = headerColor
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Interior.Color = fillColor

                                                                            Do
                                                                                Try
                                                                                    If reader.HasRows Then
                                                                                        rowIndex += 1
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13857()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                    End If
                                                                                Catch
                                                                                End Try
                                                                            Loop While reader.Read()
                                                                        End If
                                                                        DataHelpers.CloseReader(command, reader, Nothing)
                                                                    ' A single value selects a nine-column layout that
                                                                    ' ends at column key GetString3807 and is queried
                                                                    ' with prefix GetString13697.
                                                                    Case StringTable.GetString13696()
                                                                        command = New OleDb.OleDbCommand(StringTable.GetString13697() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                        reader = command.ExecuteReader()
                                                                        reader.Read()
                                                                        If reader.HasRows Then
                                                                            rowIndex += 1
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13698())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13699())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13700())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13701())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13702())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13703())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.GetString3807()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13612())

                                                                            ' The colour range ends at GetString3807, matching
                                                                            ' the nine header cells.
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.GetString3807() & rowIndex).Font.Color = headerColor
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.GetString3807() & rowIndex).Interior.Color = fillColor

                                                                            Do
                                                                                Try
                                                                                    If reader.HasRows Then
                                                                                        rowIndex += 1
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13857()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13859()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6958()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.GetString3807()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString4654()).ToString)
                                                                                    End If
                                                                                Catch
                                                                                End Try
                                                                            Loop While reader.Read()
                                                                        End If
                                                                        DataHelpers.CloseReader(command, reader, Nothing)
                                                                    ' Reuses prefix GetString13670 from the ModeEdit
                                                                    ' GetString13669 case, with a six-column layout.
                                                                    Case StringTable.GetString13704()
                                                                        command = New OleDb.OleDbCommand(StringTable.GetString13670() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                        reader = command.ExecuteReader()
                                                                        reader.Read()
                                                                        If reader.HasRows Then
                                                                            rowIndex += 1
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                            ' This header and the one in the next case have six
                                                                            ' titles that end with GetCachedString2873, without
                                                                            ' the GetString13612 title that the other detail
                                                                            ' headers end with. The detail rows still fill the
                                                                            ' same six columns.
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.HeaderTextFirst())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString3885())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13705())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13706())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())

                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Font.Color = headerColor
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Interior.Color = fillColor

                                                                            Do
                                                                                Try
                                                                                    If reader.HasRows Then
                                                                                        rowIndex += 1
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13857()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                    End If
                                                                                Catch
                                                                                End Try
                                                                            Loop While reader.Read()
                                                                        End If
                                                                        DataHelpers.CloseReader(command, reader, Nothing)
                                                                    ' Six-column layout queried with prefix
                                                                    ' GetString13708. Like the previous case, its header
                                                                    ' ends with GetCachedString2873.
                                                                    Case StringTable.GetString13707()
                                                                        command = New OleDb.OleDbCommand(StringTable.GetString13708() & _currentIndex, DataHelpers.ConnectionHolder3.Connection)
                                                                        reader = command.ExecuteReader()
                                                                        reader.Read()
                                                                        If reader.HasRows Then
                                                                            rowIndex += 1
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13605())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.HeaderTextFirst())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13709())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString3885())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13710())
                                                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())

                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Font.Color = headerColor
                                                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Interior.Color = fillColor

                                                                            Do
                                                                                Try
                                                                                    If reader.HasRows Then
                                                                                        rowIndex += 1
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString1059() & reader(StringTable.GetString13860()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                                                        ' Text6952 is read into the fourth column here,
                                                                                        ' where the previous layout puts GetString13861.
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6952()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                                                    End If
                                                                                Catch
                                                                                End Try
                                                                            Loop While reader.Read()
                                                                        End If
                                                                        DataHelpers.CloseReader(command, reader, Nothing)
                                                                End Select
                                                        End Select
                                                        ' Ends the record with an empty row. For example,
                                                        ' with a data row on 5, a detail header on 6 and
                                                        ' detail rows on 7 and 8, the cursor moves to 9 and
                                                        ' the next record's header lands on 10. With no
                                                        ' detail rows, a data row on 5 leaves 6 empty.
                                                        rowIndex += 1
                                                    End If
                                                Catch ex As Exception
                                                    ' Shows only the error text. The loop condition then
                                                    ' advances to the next summary record.
                                                    MsgBox(Err.Description, MsgBoxStyle.OkOnly)
                                                End Try
                                            Loop While DataHelpers.ConnectionHolder3.Reader.Read()
                                        End If
                                        ' Releases the summary command and reader held on
                                        ' DataHelpers.ConnectionHolder3 once all its records are
                                        ' done. This also runs when the section had no rows.
                                        DataHelpers.CloseReader(DataHelpers.ConnectionHolder3.Command, DataHelpers.ConnectionHolder3.Reader, Nothing)
                                    ' Flat section: one query, a section title, a single header,
                                    ' then one row per record, with no nested detail queries.
                                    Case ModeDelete
                                        ' Unlike the summary query, this text carries only
                                        ' ChosenIndex and the section number i, not
                                        ' DataHelpers.CompanyId or BatchNumber. It runs through
                                        ' the local command and reader.
                                        command = New OleDb.OleDbCommand(StringTable.GetString13869() & ChosenIndex & StringTable.GetString13764() & i, DataHelpers.ConnectionHolder3.Connection)
                                        reader = command.ExecuteReader()
                                        reader.Read()
                                        If reader.HasRows Then
                                            rowIndex += 1
                                            ' The section title band spans ten columns, up to
                                            ' ColumnKey10.
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, sectionTitle)
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey10() & rowIndex).Font.Bold = True
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey10() & rowIndex).Merge()
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey10() & rowIndex).Interior.Color = fillColor
                                            rowIndex += 1
                                            ' The header is written once per section, not once per
                                            ' record. It starts with GetString13440, where the
                                            ' detail headers start with GetString13605.
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13440())
                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13782())
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13783())
                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13784())
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13785())
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13786())
                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13787())
                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13788())
                                            CallByName(sheet.Cells(rowIndex, StringTable.GetString3807()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13789())
                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey10()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13790())

                                            ' Ten header cells are coloured, the same width as the
                                            ' title band.
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey10() & rowIndex).Font.Color = headerColor
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.ColumnKey10() & rowIndex).Interior.Color = fillColor
                                            Do
                                                Try
                                                    If reader.HasRows Then
                                                        rowIndex += 1
                                                        ' The first column holds field GetString13860
                                                        ' without the GetString1059 prefix that the detail
                                                        ' blocks add.
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13860()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13857()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13859()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey7()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.Text6958()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey8()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString1019()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.GetString3807()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey10()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString4654()).ToString)
                                                    End If
                                                Catch
                                                End Try
                                            Loop While reader.Read()
                                            ' Leaves one empty row after the section. For example,
                                            ' with the cursor at 2, the title goes on 3, the
                                            ' header on 4 and ten records on 5 to 14. This step
                                            ' moves the cursor to 15, so the next section title
                                            ' lands on 16.
                                            rowIndex += 1
                                        End If
                                        ' Runs even when the query returned no rows, so the
                                        ' command and reader are released in both cases.
                                        DataHelpers.CloseReader(command, reader, Nothing)

                                    ' Same flat pattern as ModeDelete, with a six-column layout
                                    ' ending at CachedText1208 and prefix GetString13870.
                                    Case FourthLineKey
                                        command = New OleDb.OleDbCommand(StringTable.GetString13870() & ChosenIndex & StringTable.GetString13764() & i, DataHelpers.ConnectionHolder3.Connection)
                                        reader = command.ExecuteReader()
                                        reader.Read()
                                        If reader.HasRows Then
                                            rowIndex += 1
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, sectionTitle)
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Font.Bold = True
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Merge()
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Interior.Color = fillColor
                                            rowIndex += 1
                                            ' The header starts with GetString13440 like the other
                                            ' flat sections and ends with GetCachedString2873.
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13440())
                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13795())
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13796())
                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13797())
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13695())
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetCachedString2873())
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Font.Color = headerColor
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1208() & rowIndex).Interior.Color = fillColor
                                            Do
                                                Try
                                                    If reader.HasRows Then
                                                        rowIndex += 1
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13860()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13857()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1208()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                    End If
                                                Catch
                                                End Try
                                            Loop While reader.Read()
                                            ' The same trailing empty row as the other flat
                                            ' sections.
                                            rowIndex += 1
                                        End If
                                        ' Releases this section's command and reader whether or
                                        ' not any rows were found.
                                        DataHelpers.CloseReader(command, reader, Nothing)
                                    ' Five-column flat layout ending at CachedText1434, queried
                                    ' with prefix GetString13871.
                                    Case FifthLineKey
                                        command = New OleDb.OleDbCommand(StringTable.GetString13871() & ChosenIndex & StringTable.GetString13764() & i, DataHelpers.ConnectionHolder3.Connection)
                                        reader = command.ExecuteReader()
                                        reader.Read()
                                        If reader.HasRows Then
                                            rowIndex += 1
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, sectionTitle)
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1434() & rowIndex).Font.Bold = True
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1434() & rowIndex).Merge()
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1434() & rowIndex).Interior.Color = fillColor
                                            rowIndex += 1
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13440())
                                            CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, StringTable.StringAt6427())
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13799())
                                            CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13694())
                                            CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, StringTable.GetString13800())
                                            ' Five titles and five fields, so the colour range
                                            ' stops at CachedText1434.
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1434() & rowIndex).Font.Color = headerColor
                                            sheet.Cells.Range(StringTable.CachedText1436() & rowIndex, StringTable.CachedText1434() & rowIndex).Interior.Color = fillColor
                                            Do
                                                Try
                                                    If reader.HasRows Then
                                                        rowIndex += 1
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1436()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13860()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.ColumnKey2()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13854()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedString700()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13855()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.LazyString2010()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13861()).ToString)
                                                        CallByName(sheet.Cells(rowIndex, StringTable.CachedText1434()), StringTable.CellValueProperty(), CallType.Let, reader(StringTable.GetString13862()).ToString)
                                                    End If
                                                Catch
                                                End Try
                                            Loop While reader.Read()
                                            ' Trailing empty row, as in the other flat sections.
                                            rowIndex += 1
                                        End If
                                        ' Releases the last flat section's command and reader.
                                        DataHelpers.CloseReader(command, reader, Nothing)
                                End Select
                            Catch ex As Exception
                                ' Section-level message made of StringTable text, the section
                                ' number i and the error text. The loop then continues with i + 1,
                                ' so one failing section does not stop the later ones.
                                MsgBox(StringTable.GetCachedString11431() & i & StringTable.GetString1043() & Err.Description, MsgBoxStyle.OkOnly)
                            End Try
                        Next
                        ' Closes the progress form after every section has been attempted.
                        My.Forms.ProgressForm.Close()
                    Catch ex As Exception
                        ' Reached only for errors outside the per-section handler, for instance
                        ' from starting or configuring the progress form. The remaining sections
                        ' are skipped and the save below still runs.
                        MsgBox(Err.Description, MsgBoxStyle.OkOnly)
                    End Try
                End If
                ' The save block runs whether or not data was written. Once Excel has started and
                ' the template has opened, the user gets a file based on the template unless the
                ' save itself fails.
                Try
                    Try
                        ' Removes an earlier export first so SaveAs does not meet an existing
                        ' file. A failed delete, for instance when the old file is still open, is
                        ' ignored, and SaveAs then deals with the existing file.
                        If My.Computer.FileSystem.FileExists(outputPath) Then My.Computer.FileSystem.DeleteFile(outputPath)
                    Catch
                    End Try
                    ' Worksheet.SaveAs saves the whole workbook under outputPath, so the template
                    ' file on disk is left as it was.
                    sheet.SaveAs(outputPath)
                    ' False closes the workbook without saving again, since SaveAs has just
                    ' written everything.
                    workbook.Close(False)
                    ' Excel is told to quit before the path is handed on, so this instance no
                    ' longer holds the workbook.
                    excelApp.Quit()
                    ' Passes the saved path to DataHelpers.RunProgram as the last step of a
                    ' successful export.
                    DataHelpers.RunProgram(outputPath)
                Catch ex As Exception
                    ' A save failure is reported with its error text, then the workbook is closed
                    ' without saving.
                    MsgBox(Err.Description, MsgBoxStyle.OkOnly)
                    Try
                        ' Closing may fail as well, for example if the workbook is no longer open.
                        ' That error is ignored so that Quit below still runs.
                        workbook.Close(False)
                    Catch
                    End Try
                    ' Quit also runs on the failure path, so a failed save does not leave this
                    ' Excel instance running.
                    excelApp.Quit()
                End Try
            Catch ex As Exception
                ' Reports errors from outside every inner handler with their text only. Examples
                ' are failing to create the Excel instance or to get the first workbook or
                ' worksheet.
                MsgBox(Err.Description, MsgBoxStyle.OkOnly)
            End Try
        End Sub
    End Class
End Namespace
