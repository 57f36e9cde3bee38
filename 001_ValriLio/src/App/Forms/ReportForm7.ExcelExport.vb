' Builds paged text report lines from the current row of the shared DataHelpers.Db.Reader, rolls
' per-id debit and credit totals into database updates, exports the report grid into an Excel
' template, and opens a grid row's record on Enter. WriteReportLine and ProcessRecords both work
' through DataHelpers.Db, so the reader that WriteReportLine reads must already sit on a row, and
' ProcessRecords replaces that shared command and reader with its own. The hasDetailColumn flag
' and the two radio buttons together decide which template and which column layout the export
' uses.
Imports myGTOOL.L
Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports System.Math
Imports MessagingToolkit.Barcode
Imports MessagingToolkit.QRCode
Imports mySWTOOL
Imports System.Management

Namespace App.Forms
Partial Public Class ReportForm7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, ExportToExcel writes one extra grid column into the sheet and moves every later
    ''' column one cell to the right.
    ''' </summary>
    Private hasDetailColumn As Boolean

    ''' <summary>
    ''' Appends one line for the reader's current row and returns True. lineCount and pageNumber are
    ''' ByRef, so the page position carries over from one call to the next.
    ''' </summary>
    Public Function WriteReportLine(ByRef lineCount, ByRef pageNumber, target, mode, kind, extra, pageHeader)
        Dim line As String
        line = Localization.StringTable.DefaultText
        ' The looked-up account text is padded to 35 characters and followed by two spaces, which
        ' keeps the amount columns aligned from line to line.
        line = DataHelpers.PadToWidth(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, Localization.StringTable.LookupQueryPrefix & DataHelpers.Db.Reader(Localization.StringTable.AccountIdField), True), 35, " "c)
        line = line & Space(2)
        ' When kind is 1, two amounts are printed side by side. For any other kind, a single
        ' signed amount is placed in the left or right 12-character slot according to its sign.
        If kind = 1 Then
            If mode = 1 Then
                line = line & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(Localization.StringTable.GetString14470), Localization.StringTable.CachedText1523) & Space(2) & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(Localization.StringTable.GetString14472), Localization.StringTable.CachedText1523)
            Else
                line = line & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(Localization.StringTable.StringAt32844), Localization.StringTable.CachedText1523) & Space(2) & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(Localization.StringTable.StringAt32845), Localization.StringTable.CachedText1523)
            End If
        Else
            If mode = 1 Then
                ' A positive value goes to the left slot and leaves the right slot blank. Zero or
                ' a negative value goes to the right slot as its absolute value, so -150 prints as
                ' blanks followed by 150.
                If DataHelpers.Db.Reader(Localization.StringTable.GetString14474) > 0 Then
                    line = line & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(Localization.StringTable.GetString14474), Localization.StringTable.CachedText1523) & Space(2) & Space(12) & Localization.StringTable.CachedText1480
                Else
                    line = line & Space(12) & Localization.StringTable.CachedText1480 & Space(2) & ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.Reader(Localization.StringTable.GetString14474)), Localization.StringTable.CachedText1523)
                End If
            Else

                Dim balance As Double
                ' The balance is the opening value plus the debit minus the credit. For example,
                ' 100 + 50 - 200 = -50, which the Else branch prints as 50 in the right slot.
                balance = DataHelpers.Db.Reader(Localization.StringTable.ResourceString14267) + DataHelpers.Db.Reader(Localization.StringTable.StringAt32844) - DataHelpers.Db.Reader(Localization.StringTable.StringAt32845)
                If balance > 0 Then
                    line = line & ReportHelpers.FormatNumberValue(balance, Localization.StringTable.CachedText1523) & Space(2) & Space(12) & Localization.StringTable.CachedText1480
                Else
                    line = line & Space(12) & Localization.StringTable.CachedText1480 & Space(2) & ReportHelpers.FormatNumberValue(Math.Abs(balance), Localization.StringTable.CachedText1523)
                End If


            End If
        End If
        ReportHelpers.AppendToBuffer(target, line)

        lineCount = lineCount + 1
        ' Reaching a count of 59 (it was 58 before this line) closes the page. The counter covers
        ' only the lines added here.
        If lineCount > 58 Then
            ' The footer is a 65-character rule, then the page number, then a form feed that
            ' starts a new printed page.
            ReportHelpers.AppendToBuffer(target, DataHelpers.RepeatText(Localization.StringTable.CachedText1435, 65))
            ReportHelpers.AppendToBuffer(target, Localization.StringTable.CachedText1465 & ReportHelpers.FormatNumberValue(pageNumber, Localization.StringTable.GetStringSlot2489))
            ReportHelpers.AppendToBuffer(target, ReportHelpers.FormFeedChar)
            ' The counter is reset and the page number advanced before the next page's header is
            ' written, so the header belongs to the new page.
            lineCount = 0
            pageNumber = pageNumber + 1
            ReportHelpers.WriteNestedItems(pageHeader, lineCount)
        End If
        Return True
    End Function
    ''' <summary>
    ''' Walks the reader rows as groups keyed by the id column. It sums positive amounts as debits
    ''' and absolute negative amounts as credits, using only rows whose date value is at or below
    ''' uptoValue. Each group's totals are written when the id changes. Rows of one id must arrive
    ''' one after another; otherwise the same id is written more than once.
    ''' </summary>
    Public Function ProcessRecords(uptoValue As Double)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.StringAt32864, True, True, Localization.StringTable.DefaultText)
        Dim lastId As Double
        ' -1 means no group has started yet, so the first row is taken into the running totals
        ' whatever its id.
        lastId = -1
        Dim debitTotal As Double
        debitTotal = 0
        Dim creditTotal As Double
        creditTotal = 0

        DataHelpers.Db.Command = New OleDbCommand(Localization.StringTable.StringAt32865, DataHelpers.Db.connectionString)
        DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()

        While DataHelpers.Db.Reader.Read

            If DataHelpers.Db.Reader(Localization.StringTable.LookupString28632) = lastId Or lastId = -1 Then
                ' Val turns the field into a number. A field that does not start with digits gives
                ' 0, so it counts as in range whenever uptoValue is not negative.
                If Val(DataHelpers.Db.Reader(Localization.StringTable.DateField)) <= uptoValue Then

                    ' An amount of exactly zero takes the Else branch and adds nothing to
                    ' creditTotal.
                    If DataHelpers.Db.Reader(Localization.StringTable.AmountField) > 0 Then
                        debitTotal = debitTotal + DataHelpers.Db.Reader(Localization.StringTable.AmountField)
                    Else
                        creditTotal = creditTotal + Math.Abs(DataHelpers.Db.Reader(Localization.StringTable.AmountField))
                    End If

                    ' Only rows inside the cutoff move lastId. A leading row beyond the cutoff
                    ' therefore leaves the -1 sentinel in place.
                    lastId = DataHelpers.Db.Reader(Localization.StringTable.LookupString28632)
                End If
            Else
                ' A group whose in-range amounts total zero on both sides produces no update. The
                ' statement is assembled by joining the totals and the id into text.
                If debitTotal > 0 Or creditTotal > 0 Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.StringAt32866 & debitTotal & Localization.StringTable.StringAt32867 & creditTotal & Localization.StringTable.GetString1046 & lastId, True, True, Localization.StringTable.DefaultText)
                End If
                    ' The new id's first in-range row starts fresh totals by assigning them, not
                    ' by adding to them.
                    If Val(DataHelpers.Db.Reader(Localization.StringTable.DateField)) <= uptoValue Then
                        If DataHelpers.Db.Reader(Localization.StringTable.AmountField) > 0 Then
                            debitTotal = DataHelpers.Db.Reader(Localization.StringTable.AmountField)
                            creditTotal = 0
                        Else
                            debitTotal = 0
                            creditTotal = Math.Abs(DataHelpers.Db.Reader(Localization.StringTable.AmountField))
                        End If

                        lastId = DataHelpers.Db.Reader(Localization.StringTable.LookupString28632)
                    End If
            End If
        End While

        ' The reader is closed before the last group is written, so that update does not run while
        ' a reader is open.
        DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)

        ' The loop writes a group only when a later id appears, so the last group is written here.
        ' With ids 5, 5, 7, group 5 is written inside the loop when 7 is read, and group 7 is
        ' written by this line.
        If debitTotal > 0 Or creditTotal > 0 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, Localization.StringTable.StringAt32866 & debitTotal & Localization.StringTable.StringAt32867 & creditTotal & Localization.StringTable.GetString1046 & lastId, True, True, Localization.StringTable.DefaultText)
        End If

        Return True
    End Function

    Private Sub HandleKeyDown2(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub
    Private Sub ToggleLinkedControl(sender As Object, e As EventArgs)
        DateTo.Enabled = RadioUpToDate.Checked
    End Sub

    Private Sub ToggleDependentControl(sender As Object, e As EventArgs)
        BalanceFormPanel.Enabled = BalanceRadio.Checked
    End Sub

    ''' <summary>
    ''' Opens an Excel template and writes title rows 2 and 3, column captions on row 5 and grid
    ''' rows from row 6. It saves the sheet to OutputPath, closes Excel, and then opens the result
    ''' with an external program.
    ''' </summary>
    Private Sub ExportToExcel(sender As Object, e As EventArgs)
        Dim excelApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            excelApp = New Microsoft.Office.Interop.Excel.Application
            Dim sheet As Microsoft.Office.Interop.Excel.Worksheet
            Dim workbook As Microsoft.Office.Interop.Excel.Workbook
            Dim rowIndex, i As Integer
            rowIndex = 2
            i = 0
            ' The same BalanceRadio And AccountFormRadio test also picks the column layout below,
            ' so each template has to match the layout written into it.
            excelApp.Workbooks.Open(DataHelpers.TemplatePath & Localization.StringTable.StringAt32868 & IIf(BalanceRadio.Checked And AccountFormRadio.Checked, Localization.StringTable.AltTemplateName, Localization.StringTable.GetString4043) & Localization.StringTable.GetString13841)
            workbook = excelApp.Workbooks(1)
            sheet = workbook.Worksheets(1)


            sheet.Cells(rowIndex, Localization.StringTable.SecondColumn).Value = DataHelpers.SettingsStore(DataHelpers.SettingsKey)
            ' + binds tighter than &, so characters 3 and 4 of RunCounter are converted to a
            ' number and incremented before being joined: "AB12" gives 12 + 1 = 13. A non-numeric
            ' slice makes CDbl throw, which lands in the Catch.
            sheet.Cells(rowIndex, IIf(BalanceRadio.Checked And AccountFormRadio.Checked, Localization.StringTable.LazyString2010, Localization.StringTable.CachedString700)).Value = Localization.StringTable.LookupString28647 & DataHelpers.RunCounter & Localization.StringTable.CachedText1480 & CDbl(Mid(DataHelpers.RunCounter, 3, 2)) + 1

            rowIndex = rowIndex + 1
            sheet.Cells(rowIndex, Localization.StringTable.CachedText1436).Value = Localization.StringTable.GetText29983

            ' Skipping a row places the captions on row 5.
            rowIndex = rowIndex + 2

            ' The captions are copied from the grid's HeaderText values, so the sheet shows the
            ' same headings as the screen.
            sheet.Cells(rowIndex, Localization.StringTable.CachedText1436).Value = Me.ReportGrid.Columns(Localization.StringTable.StringAt32817).HeaderText
            sheet.Cells(rowIndex, Localization.StringTable.SecondColumn).Value = Me.ReportGrid.Columns(Localization.StringTable.StringAt32818).HeaderText
            If hasDetailColumn Then
                If BalanceRadio.Checked And AccountFormRadio.Checked Then
                    sheet.Cells(rowIndex, Localization.StringTable.CachedString700).Value = Me.ReportGrid.Columns(Localization.StringTable.StringAt32825).HeaderText
                    sheet.Cells(rowIndex, Localization.StringTable.LazyString2010).Value = Me.ReportGrid.Columns(Localization.StringTable.StringAt32819).HeaderText
                    sheet.Cells(rowIndex, Localization.StringTable.CachedText1434).Value = Me.ReportGrid.Columns(Localization.StringTable.StringAt32820).HeaderText
                    sheet.Cells(rowIndex, Localization.StringTable.CachedText1208).Value = Me.ReportGrid.Columns(Localization.StringTable.StringAt32827).HeaderText
                Else
                    sheet.Cells(rowIndex, Localization.StringTable.CachedString700).Value = Me.ReportGrid.Columns(Localization.StringTable.StringAt32825).HeaderText
                    sheet.Cells(rowIndex, Localization.StringTable.LazyString2010).Value = Me.ReportGrid.Columns(Localization.StringTable.StringAt32820).HeaderText
                    sheet.Cells(rowIndex, Localization.StringTable.CachedText1434).Value = Me.ReportGrid.Columns(Localization.StringTable.StringAt32827).HeaderText
                End If
            Else
                If BalanceRadio.Checked And AccountFormRadio.Checked Then
                    sheet.Cells(rowIndex, Localization.StringTable.CachedString700).Value = Me.ReportGrid.Columns(Localization.StringTable.StringAt32819).HeaderText
                    sheet.Cells(rowIndex, Localization.StringTable.LazyString2010).Value = Me.ReportGrid.Columns(Localization.StringTable.StringAt32820).HeaderText
                Else
                    sheet.Cells(rowIndex, Localization.StringTable.CachedString700).Value = Me.ReportGrid.Columns(Localization.StringTable.StringAt32820).HeaderText
                End If
            End If

            rowIndex = rowIndex + 1

            ' The cell layout for each row repeats the caption branches above, so each value falls
            ' under its own heading. An empty grid leaves only the captions.
            For i = 0 To Me.ReportGrid.RowCount - 1

                sheet.Cells(rowIndex, Localization.StringTable.CachedText1436).Value = Me.ReportGrid(Localization.StringTable.StringAt32817, i).Value
                sheet.Cells(rowIndex, Localization.StringTable.SecondColumn).Value = Me.ReportGrid(Localization.StringTable.StringAt32818, i).Value

                If hasDetailColumn Then
                    sheet.Cells(rowIndex, Localization.StringTable.CachedString700).Value = Me.ReportGrid(Localization.StringTable.StringAt32825, i).Value
                    If BalanceRadio.Checked And AccountFormRadio.Checked Then
                        sheet.Cells(rowIndex, Localization.StringTable.LazyString2010).Value = Me.ReportGrid(Localization.StringTable.StringAt32819, i).Value
                        sheet.Cells(rowIndex, Localization.StringTable.CachedText1434).Value = Me.ReportGrid(Localization.StringTable.StringAt32820, i).Value
                        sheet.Cells(rowIndex, Localization.StringTable.CachedText1208).Value = Me.ReportGrid(Localization.StringTable.StringAt32827, i).Value
                    Else
                        sheet.Cells(rowIndex, Localization.StringTable.LazyString2010).Value = Me.ReportGrid(Localization.StringTable.StringAt32820, i).Value
                        sheet.Cells(rowIndex, Localization.StringTable.CachedText1434).Value = Me.ReportGrid(Localization.StringTable.StringAt32827, i).Value
                    End If
                Else
                    If BalanceRadio.Checked And AccountFormRadio.Checked Then
                        sheet.Cells(rowIndex, Localization.StringTable.CachedString700).Value = Me.ReportGrid(Localization.StringTable.StringAt32819, i).Value
                        sheet.Cells(rowIndex, Localization.StringTable.LazyString2010).Value = Me.ReportGrid(Localization.StringTable.StringAt32820, i).Value

                    Else
                        sheet.Cells(rowIndex, Localization.StringTable.CachedString700).Value = Me.ReportGrid(Localization.StringTable.StringAt32820, i).Value
                    End If
                End If

                rowIndex = rowIndex + 1
            Next


            ' Any earlier output file is deleted first, so SaveAs does not run into an existing
            ' file of the same name.
            If My.Computer.FileSystem.FileExists(DataHelpers.OutputPath & Localization.StringTable.StringAt32869) Then
                My.Computer.FileSystem.DeleteFile(DataHelpers.OutputPath & Localization.StringTable.StringAt32869)
            End If

            sheet.SaveAs(DataHelpers.OutputPath & Localization.StringTable.StringAt32869)

            ' The workbook is closed and Excel quits before the viewer starts, so this Excel
            ' instance no longer holds the file.
            workbook.Close()
            excelApp.Quit()
            excelApp = Nothing


            ' A blank tool path gets one chance to be filled by EnsureDocumentPath. The path is
            ' then tested again, and Shell runs only if it is now set.
            If DataHelpers.AltToolPath.Trim = Localization.StringTable.DefaultText Then
                DataHelpers.EnsureDocumentPath()
            End If
            If DataHelpers.AltToolPath.Trim <> Localization.StringTable.DefaultText Then
                Shell(DataHelpers.AltToolPath & Localization.StringTable.ArgumentSeparator & DataHelpers.OutputPath & Localization.StringTable.StringAt32870, AppWinStyle.NormalFocus)
            End If


        Catch
            ' Any failure, such as a missing template or a bad CDbl conversion, is shown to the
            ' user. Excel then quits with alerts turned off, so no save prompt holds the process
            ' open.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            If excelApp IsNot Nothing Then
                excelApp.DisplayAlerts = False
                excelApp.Quit()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' On Enter, the current cell's position picks the id column. Cells to the left of
    ''' CreditDescColumn read one id column, and other cells read the other.
    ''' </summary>
    Private Sub HandleEnterKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Dim recordId As Integer
            recordId = 0

            If Me.ReportGrid.CurrentCell.ColumnIndex < Me.CreditDescColumn.Index Then
                recordId = Me.ReportGrid.CurrentRow.Cells(Localization.StringTable.StringAt32822).Value
            Else
                recordId = Me.ReportGrid.CurrentRow.Cells(Localization.StringTable.StringAt32824).Value
            End If

            ' An id of 0 or less opens nothing. Otherwise this form is disabled and EntryForm is
            ' shown in view mode; because Show is not modal, this form stays disabled after the
            ' call returns.
            If recordId > 0 Then
                Me.Enabled = False
                My.Forms.EntryForm.Mode = My.Forms.EntryForm.ViewMode
                My.Forms.EntryForm.RecordId = recordId
                My.Forms.EntryForm.Show()
            End If
        End If
    End Sub
End Class
End Namespace
