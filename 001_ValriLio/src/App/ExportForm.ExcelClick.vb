' Exports rows for CurrentUnitId, BatchNumber, ChosenIndex and ModeEdit into a copy of an Excel
' template, then offers to open the saved file. ExportToExcelClick asks for confirmation and
' starts Excel through COM interop. It opens the template, fills the first worksheet from one
' outer query and the second worksheet from two more, writing one sheet row for each inner-query
' row. Each outer query runs through the shared ConnectionHolder3 slots of DataHelpers, and each
' of its rows supplies a key for an inner query on the same connection, while a shared progress
' form is stepped once per outer row. Any failure shows the error text and ends in QuitExcel,
' which closes the workbook without saving and quits Excel.
Imports App.Forms
Imports App.Forms2
Imports Localization
Imports System.Reflection

Namespace App
Partial Public Class ExportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing happens unless the user answers Yes. excelApp and workbook are declared outside the
    ''' Try so that both catch blocks can pass them to QuitExcel, which accepts Nothing for either.
    ''' </summary>
    Private Sub ExportToExcelClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox(StringTable.GetString13955(), MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim excelApp As Microsoft.Office.Interop.Excel.Application = Nothing
            Dim workbook As Microsoft.Office.Interop.Excel.Workbook = Nothing
            Try
                excelApp = New Microsoft.Office.Interop.Excel.ApplicationClass
                Dim sheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing

                ' Data rows start at row 6 of each sheet, so the rows above keep what the template
                ' holds; itemNumber is the running number written in the first column. Example: if
                ' the first outer row's inner query returns three rows, they fill rows 6 to 8 with
                ' numbers 1 to 3, and the next outer row starts at row 9 with number 4.
                Dim rowIndex As Integer = 6
                Dim itemNumber As Integer = 1
                Dim command As System.Data.OleDb.OleDbCommand
                Dim reader As System.Data.OleDb.OleDbDataReader
                ' The output path is fixed before any Excel work and includes CurrentUnitId, so a
                ' later export for the same unit lands on the same file, which is deleted before
                ' saving below.
                Dim outputPath As String = DataHelpers.ExportRoot & StringTable.GetString13956() & DataHelpers.ExportSubfolder & StringTable.CachedText1435() & DataHelpers.CurrentUnitId & StringTable.GetString13841()
                Try
                    ' Missing.Value fills each optional argument of Workbooks.Open. If opening
                    ' fails, a message is shown, Excel is shut down and the export stops.
                    excelApp.Workbooks.Open(DataHelpers.TemplateRoot & StringTable.GetString13957(), _
                                       Missing.Value, _
                                       Missing.Value, _
                                       Missing.Value, _
                                       Missing.Value, _
                                       Missing.Value, _
                                       Missing.Value, _
                                       Missing.Value, _
                                       Missing.Value, _
                                       Missing.Value, _
                                       Missing.Value, _
                                       Missing.Value, _
                                       Missing.Value, _
                                       Missing.Value, _
                                       Missing.Value)
                Catch ex As Exception
                    MsgBox(StringTable.GetString13843() & Err.Description, MsgBoxStyle.Information)
                    ' Nothing is passed for the workbook because none has been obtained yet; Exit
                    ' Sub returns without reaching the outer catch.
                    QuitExcel(excelApp, Nothing)
                    Exit Sub
                End Try
                ' The opened template is the workbook taken here. Setting CheckCompatibility to
                ' False keeps Excel from running its compatibility check when the file is saved.
                workbook = excelApp.Workbooks.Item(1)
                workbook.CheckCompatibility = False

                sheet = workbook.Worksheets.Item(1)

                MainForm.GetProgressForm().ShowProgress(StringTable.GetString13958())
                ' The bar maximum comes from a scalar query built with the same filter values as
                ' the outer query. Val turns a non-numeric result into 0 and CInt rounds it;
                ' AdvanceProgress steps the bar once per outer row.
                MainForm.GetProgressForm().GetProgressBar().Maximum = CInt(Val(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13959() & DataHelpers.CurrentUnitId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & ModeEdit & StringTable.GetString13960(), True)))

                MainForm.GetProgressForm().GetProgressBar().Step = 1
                ' The outer command and reader are kept in the shared ConnectionHolder3 slots, so
                ' the outer catch can find the reader and close it if a failure happens while it
                ' is open.
                DataHelpers.ConnectionHolder3.Command = New System.Data.OleDb.OleDbCommand(StringTable.GetString13961() & DataHelpers.CurrentUnitId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & ModeEdit & StringTable.GetString13960(), DataHelpers.ConnectionHolder3.Connection)
                DataHelpers.ConnectionHolder3.Reader = DataHelpers.ConnectionHolder3.Command.ExecuteReader

                While DataHelpers.ConnectionHolder3.Reader.Read
                    ' The outer row's key value is appended to the inner query text, so the inner
                    ' rows belong to that outer row. The inner reader runs on the same connection
                    ' while the outer reader is still open.
                    command = New System.Data.OleDb.OleDbCommand(StringTable.GetString13962() & DataHelpers.ConnectionHolder3.Reader(StringTable.GetText3667()), DataHelpers.ConnectionHolder3.Connection)
                    reader = command.ExecuteReader
                    While reader.Read
                        ' Each column is addressed by a string from StringTable. Cells.Item takes
                        ' a row number and a column given either as a letter or as a number.
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1436()).Value = itemNumber
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText1()).Value = StringTable.GetString13963()
                        sheet.Cells.Item(rowIndex, StringTable.CachedString700()).Value = reader(StringTable.GetString13855()).ToString
                        sheet.Cells.Item(rowIndex, StringTable.LazyString2010()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1434()).Value = reader(StringTable.GetString13854())
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1208()).Value = reader(StringTable.Text6952()).ToString
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText2()).Value = reader(StringTable.GetString13861())
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText3()).Value = reader(StringTable.GetString13859())
                        sheet.Cells.Item(rowIndex, StringTable.GetString3807()).Value = reader(StringTable.Text6958())
                        ' On this sheet the GetColumnText4 column gets 0 and the GetColumnText5
                        ' column gets blank text; the second sheet swaps the two.
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText4()).Value = 0
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText5()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1209()).Value = StringTable.GetString869()

                        rowIndex = rowIndex + 1
                        itemNumber = itemNumber + 1
                    End While
                    ' The inner command and reader are closed before the next outer row because
                    ' both variables are reassigned on the next pass.
                    DataHelpers.CloseReader(command, reader, Nothing)
                    MainForm.GetProgressForm().AdvanceProgress()
                End While

                DataHelpers.CloseReader(DataHelpers.ConnectionHolder3.Command, DataHelpers.ConnectionHolder3.Reader, Nothing)
                MainForm.GetProgressForm().Close()
                ' Both counters are reset, so the second sheet also starts at row 6 with item
                ' number 1.
                itemNumber = 1
                rowIndex = 6

                sheet = workbook.Worksheets.Item(2)

                MainForm.GetProgressForm().ShowProgress(StringTable.GetString13964())
                MainForm.GetProgressForm().GetProgressBar().Maximum = CInt(Val(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13959() & DataHelpers.CurrentUnitId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & ModeEdit & StringTable.GetString13965(), True)))

                MainForm.GetProgressForm().GetProgressBar().Step = 1
                DataHelpers.ConnectionHolder3.Command = New System.Data.OleDb.OleDbCommand(StringTable.GetString13961() & DataHelpers.CurrentUnitId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & ModeEdit & StringTable.GetString13960(), DataHelpers.ConnectionHolder3.Connection)
                DataHelpers.ConnectionHolder3.Reader = DataHelpers.ConnectionHolder3.Command.ExecuteReader

                While DataHelpers.ConnectionHolder3.Reader.Read
                    ' The outer rows are read again, each with a different inner query. This sheet
                    ' fills more columns, and several of them get fixed filler text.
                    command = New System.Data.OleDb.OleDbCommand(StringTable.GetString13966() & DataHelpers.ConnectionHolder3.Reader(StringTable.GetText3667()), DataHelpers.ConnectionHolder3.Connection)
                    reader = command.ExecuteReader
                    While reader.Read
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1436()).Value = itemNumber
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText1()).Value = StringTable.GetString13963()
                        sheet.Cells.Item(rowIndex, StringTable.CachedString700()).Value = reader(StringTable.GetString13855()).ToString
                        sheet.Cells.Item(rowIndex, StringTable.LazyString2010()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1434()).Value = reader(StringTable.GetString13854())
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1208()).Value = reader(StringTable.Text6952())
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText2()).Value = reader(StringTable.GetString13861())
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText3()).Value = reader(StringTable.GetString13859())
                        sheet.Cells.Item(rowIndex, StringTable.GetString3807()).Value = reader(StringTable.Text6958())
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText4()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText5()).Value = 0
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1209()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.GetText3650()).Value = StringTable.GetString869()
                        sheet.Cells.Item(rowIndex, StringTable.GetString1102()).Value = StringTable.GetFillerText()
                        sheet.Cells.Item(rowIndex, StringTable.LazyString2147()).Value = StringTable.GetFillerText()
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1210()).Value = StringTable.GetFillerText()
                        sheet.Cells.Item(rowIndex, StringTable.GetText3649()).Value = reader(StringTable.GetString13863())
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1438()).Value = reader(StringTable.GetString1019())
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1437()).Value = reader(StringTable.GetString13857())
                        Try
                            ' The cell is written only when both markers occur in the value. Mid
                            ' is 1-based while LastIndexOf is 0-based, so LastIndexOf + 2 starts
                            ' one character past the start of the last second marker, and up to 12
                            ' characters are taken. Example: a one-character marker at index 5
                            ' gives Mid a start of 7, the character right after the marker. Any
                            ' error is swallowed and the cell stays empty.
                            If reader(StringTable.GetString13855()).ToString.LastIndexOf(StringTable.GetSearchMarker1()) > -1 And reader(StringTable.GetString13855()).ToString.LastIndexOf(StringTable.GetSearchMarker2()) > -1 Then
                                sheet.Cells.Item(rowIndex, StringTable.CachedText1416()).Value = Mid(reader(StringTable.GetString13855()), reader(StringTable.GetString13855()).ToString.LastIndexOf(StringTable.GetSearchMarker2()) + 2, 12)
                            End If
                        Catch
                        End Try

                        rowIndex = rowIndex + 1
                        itemNumber = itemNumber + 1
                    End While
                    DataHelpers.CloseReader(command, reader, Nothing)
                    MainForm.GetProgressForm().AdvanceProgress()
                End While

                DataHelpers.CloseReader(DataHelpers.ConnectionHolder3.Command, DataHelpers.ConnectionHolder3.Reader, Nothing)

                Dim ArSoKVsub() As String
                Dim Sl As Integer
                Sl = 1
                ' This third block also writes to the second sheet and does not reset rowIndex or
                ' itemNumber. Its rows therefore follow directly below those of the block above,
                ' and the numbering continues.
                DataHelpers.ConnectionHolder3.Command = New System.Data.OleDb.OleDbCommand(StringTable.GetString13961() & DataHelpers.CurrentUnitId & StringTable.GetString9280() & BatchNumber & StringTable.GetString13763() & ChosenIndex & StringTable.GetString13764() & ModeEdit & StringTable.GetString13967(), DataHelpers.ConnectionHolder3.Connection)
                DataHelpers.ConnectionHolder3.Reader = DataHelpers.ConnectionHolder3.Command.ExecuteReader

                While DataHelpers.ConnectionHolder3.Reader.Read
                    ' Sl restarts at 1 for every outer row and gives each inner row's position
                    ' within its outer row, while itemNumber keeps counting across all rows.
                    ' Example: outer rows with 2 and 3 inner rows give Sl values 1, 2 and then 1,
                    ' 2, 3.
                    Sl = 1

                    command = New System.Data.OleDb.OleDbCommand(StringTable.GetString13661() & DataHelpers.ConnectionHolder3.Reader(StringTable.GetText3667()), DataHelpers.ConnectionHolder3.Connection)
                    reader = command.ExecuteReader
                    While reader.Read
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1436()).Value = itemNumber
                        ' Rows from this block carry a different constant in this column than the
                        ' two blocks above, and they take fewer values from the reader.
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText1()).Value = StringTable.GetString13968()
                        sheet.Cells.Item(rowIndex, StringTable.CachedString700()).Value = reader(StringTable.GetString13862()).ToString
                        sheet.Cells.Item(rowIndex, StringTable.LazyString2010()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1434()).Value = reader(StringTable.Text6952())
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1208()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText2()).Value = StringTable.GetDefaultText()
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText3()).Value = reader(StringTable.GetString13861())
                        sheet.Cells.Item(rowIndex, StringTable.GetString3807()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText4()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.GetColumnText5()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1209()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.GetText3650()).Value = StringTable.GetFillerText()
                        sheet.Cells.Item(rowIndex, StringTable.GetString1102()).Value = StringTable.GetFillerText()
                        sheet.Cells.Item(rowIndex, StringTable.LazyString2147()).Value = StringTable.GetFillerText()
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1210()).Value = StringTable.GetString869()
                        sheet.Cells.Item(rowIndex, StringTable.GetText3649()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1438()).Value = StringTable.GetBlankText()
                        sheet.Cells.Item(rowIndex, StringTable.CachedText1437()).Value = reader(StringTable.GetString13861())
                        sheet.Cells.Item(rowIndex, StringTable.GetString13969()).Value = Sl

                        Try
                            ' The whole value is written first. It stays only if the splitting
                            ' below throws before part 0 overwrites it.
                            sheet.Cells.Item(rowIndex, StringTable.GetString13970()).Value = reader(StringTable.GetString13855()).ToString

                            ' Every GetString8683 text is replaced by the GetString1155 text, the
                            ' ends are trimmed and the value is split on the GetString1076
                            ' separator. If that gives two parts or fewer, the value is split on
                            ' the GetString1155 text instead, which now also matches the replaced
                            ' text. Example: four separators give five parts, which are kept; one
                            ' separator gives two parts, so the value is split again.
                            ArSoKVsub = Split(reader(StringTable.GetString13855()).ToString.Replace(StringTable.GetString8683(), StringTable.GetString1155()).Trim, StringTable.GetString1076())
                            If ArSoKVsub.Length <= 2 Then
                                ArSoKVsub = Split(reader(StringTable.GetString13855()).ToString.Replace(StringTable.GetString8683(), StringTable.GetString1155()).Trim, StringTable.GetString1155())
                            End If
                            ' At most the first five parts are written, each to its own column.
                            ' Parts beyond the fifth are dropped, and a column with no matching
                            ' part keeps whatever it held.
                            If ArSoKVsub.Length > 0 Then
                                sheet.Cells.Item(rowIndex, StringTable.GetString13970()).Value = ArSoKVsub(0)
                            End If
                            If ArSoKVsub.Length > 1 Then
                                sheet.Cells.Item(rowIndex, StringTable.GetString13971()).Value = ArSoKVsub(1)
                            End If
                            If ArSoKVsub.Length > 2 Then
                                sheet.Cells.Item(rowIndex, StringTable.GetString13972()).Value = ArSoKVsub(2)
                            End If
                            If ArSoKVsub.Length > 3 Then
                                sheet.Cells.Item(rowIndex, StringTable.GetString13973()).Value = ArSoKVsub(3)
                            End If
                            If ArSoKVsub.Length > 4 Then
                                sheet.Cells.Item(rowIndex, StringTable.GetString13974()).Value = ArSoKVsub(4)
                            End If
                        Catch
                        End Try
                        ' These two cells are outside the Try, so they are filled even when the
                        ' splitting fails.
                        sheet.Cells.Item(rowIndex, StringTable.GetString13975()).Value = StringTable.GetString13976()
                        sheet.Cells.Item(rowIndex, StringTable.GetString13977()).Value = reader(StringTable.GetString13861())

                        rowIndex = rowIndex + 1
                        itemNumber = itemNumber + 1
                        Sl = Sl + 1
                    End While
                    DataHelpers.CloseReader(command, reader, Nothing)
                    MainForm.GetProgressForm().AdvanceProgress()
                End While
                DataHelpers.CloseReader(DataHelpers.ConnectionHolder3.Command, DataHelpers.ConnectionHolder3.Reader, Nothing)

                ' The progress form shown for the second sheet stays open through the third block,
                ' whose outer rows also step it, and it is closed only here.
                MainForm.GetProgressForm().Close()
                Try
                    Try
                        ' Any existing file at the output path is removed first so that SaveAs
                        ' writes a new file. A failed delete is ignored.
                        If FileHelper.FileSystem.FileExists(outputPath) Then
                            FileHelper.FileSystem.DeleteFile(outputPath)
                        End If
                    Catch ex As Exception

                    End Try
                    ' SaveAs writes the filled workbook to outputPath. Close(False) then shuts it
                    ' without another save prompt, and Quit ends this Excel instance.
                    sheet.SaveAs(outputPath)
                    workbook.Close(False)
                    excelApp.Quit()
                    ' The offer to open the file appears only if the file is found after saving,
                    ' and RunProgram is given the saved path.
                    If FileHelper.FileSystem.FileExists(outputPath) Then
                        If MsgBox(StringTable.GetString13978() & outputPath & StringTable.GetString13979(), MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            DataHelpers.RunProgram(outputPath)
                        End If
                    End If
                Catch ex As Exception
                    MsgBox(Err.Description)
                    ' This point is reached when saving, closing or opening the file fails.
                    ' Because QuitExcel wraps each step in its own Try, it copes with a workbook
                    ' that is already closed or an Excel that has already quit.
                    QuitExcel(excelApp, workbook)
                End Try
            Catch ex As Exception
                ' This also catches failures in creating the Excel instance and in the queries. A
                ' failure here skips the save above; Excel is shut down here instead.
                MsgBox(Err.Description)
                Try
                    ' The shared reader is closed only if it exists and is still open. Each
                    ' cleanup step has its own Try so that a second failure cannot keep QuitExcel
                    ' from running.
                    If DataHelpers.ConnectionHolder3.Reader IsNot Nothing AndAlso Not DataHelpers.ConnectionHolder3.Reader.IsClosed Then
                        DataHelpers.CloseReader(DataHelpers.ConnectionHolder3.Command, DataHelpers.ConnectionHolder3.Reader, Nothing)
                    End If
                Catch
                End Try
                Try
                    MainForm.GetProgressForm().Close()
                Catch
                End Try
                QuitExcel(excelApp, workbook)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns at once when there is no Excel instance, and skips the close when there is no
    ''' workbook. DisplayAlerts is turned off so that closing without saving raises no dialog. Close
    ''' and Quit sit in separate Try blocks, so Quit is still attempted when Close throws.
    ''' </summary>
    Private Sub QuitExcel(ByVal excelApp As Microsoft.Office.Interop.Excel.Application, ByVal workbook As Microsoft.Office.Interop.Excel.Workbook)
        If excelApp Is Nothing Then Return
        Try
            excelApp.DisplayAlerts = False
            If workbook IsNot Nothing Then workbook.Close(False)
        Catch
        End Try
        Try
            excelApp.Quit()
        Catch
        End Try
    End Sub
End Class
End Namespace
