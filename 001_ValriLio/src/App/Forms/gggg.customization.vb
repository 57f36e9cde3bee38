' Exports the form's two grids and a few labels into a copy of an Excel template through COM, then
' can launch an external tool on the exported folder; the remaining handlers route keys, cell
' focus and clicks to DataHelpers, ReportHelpers or other forms. Export writes cells by late
' binding: CallByName sets or invokes members whose names come from StringTable. The public fields
' adtr and adts are shared state: the settings query and the report reload both read them. The
' layout depends on the column order of ItemGrid and SummaryGrid.
Imports Localization

Namespace App.Forms
    Partial Public Class DataEntryForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' adtr is appended to the settings query prefix in OnOpenSettingsClick, and both fields
        ''' are passed to LoadReport when the grid is toggled.
        ''' </summary>
        Public adtr As Integer, adts As Integer

        ''' <summary>
        ''' Opens the template, fills a header block, then column headers on row 5, then data rows
        ''' from row 6, then two footer rows, and saves under the same file name in the export
        ''' folder.
        ''' </summary>
        Private Sub OnExportToExcelClick(sender As Object, e As EventArgs)

            Try
                Dim xlsApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.ApplicationClass
                Dim xWb As Microsoft.Office.Interop.Excel.Workbook
                Dim xWs As Microsoft.Office.Interop.Excel.Worksheet
                ' i is the current worksheet row; it starts at 2 for the header block.
                Dim i As Integer = 2
                Dim k As Integer = 0
                Dim j As Integer = 0
                xlsApp.Workbooks.Open(DataHelpers.TemplateFolder & StringTable.LookupString28645())
                xWb = xlsApp.Workbooks(1)
                xWs = CType(xWb.Worksheets(1), Microsoft.Office.Interop.Excel.Worksheet)
                CallByName(xWs.Cells(i, StringTable.CellColumn2()), StringTable.LazyString2007(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.SettingsIndex))
                ' When IdColumn is hidden, two cell members are invoked by name (the second with
                ' xlPasteAll), and any error from them is ignored; a property is then set to True
                ' on two columns whatever happened.
                If IdColumn.Visible = False Then
                    Try
                        CallByName(xWs.Cells(i, StringTable.LazyString2010()), StringTable.CachedString18322(), CallType.Method)
                        CallByName(xWs.Cells(i, StringTable.CachedString700()), StringTable.LookupString28646(), CallType.Method, Microsoft.Office.Interop.Excel.XlPasteType.xlPasteAll)
                    Catch ex As Exception
                    End Try
                    CallByName(xWs.Columns(StringTable.LazyString2010()), StringTable.ColumnPropertyName(), CallType.Let, True)
                    CallByName(xWs.Columns(StringTable.CellColumn8()), StringTable.ColumnPropertyName(), CallType.Let, True)
                End If
                CallByName(xWs.Cells(i, StringTable.CachedText1434()), StringTable.LazyString2007(), CallType.Let, lpn.Text)
                ' The suffix takes the 3rd and 4th characters of RunCounter and adds one: 1507
                ' gives "07", so 8. With fewer than three digits Mid returns an empty string, CDbl
                ' throws, and the outer Catch shows the message.
                CallByName(xWs.Cells(i, StringTable.CellColumn7()), StringTable.LazyString2007(), CallType.Let, StringTable.LookupString28647() & CStr(DataHelpers.RunCounter) & StringTable.CachedText1480() & CStr(CDbl(Mid(CStr(DataHelpers.RunCounter), 3, 2)) + 1))
                i = i + 1
                CallByName(xWs.Cells(i, StringTable.CachedText1436()), StringTable.LazyString2007(), CallType.Let, StringTable.LookupString28648())
                ' Skipping two rows puts the column headers on row 5, so the data loops below can
                ' both begin at row 6.
                i = i + 2
                ' ItemGrid headers fill the left four columns and SummaryGrid headers the right
                ' four; the grid column indexes used are 0, 1, 2 and 6.
                CallByName(xWs.Cells(i, StringTable.CachedText1436()), StringTable.LazyString2007(), CallType.Let, ItemGrid.Columns.Item(0).HeaderText)
                CallByName(xWs.Cells(i, StringTable.CellColumn2()), StringTable.LazyString2007(), CallType.Let, ItemGrid.Columns.Item(1).HeaderText)
                CallByName(xWs.Cells(i, StringTable.CachedString700()), StringTable.LazyString2007(), CallType.Let, ItemGrid.Columns.Item(2).HeaderText)
                CallByName(xWs.Cells(i, StringTable.LazyString2010()), StringTable.LazyString2007(), CallType.Let, ItemGrid.Columns.Item(6).HeaderText)
                CallByName(xWs.Cells(i, StringTable.CachedText1434()), StringTable.LazyString2007(), CallType.Let, SummaryGrid.Columns.Item(0).HeaderText)
                CallByName(xWs.Cells(i, StringTable.CachedText1208()), StringTable.LazyString2007(), CallType.Let, SummaryGrid.Columns.Item(1).HeaderText)
                CallByName(xWs.Cells(i, StringTable.CellColumn7()), StringTable.LazyString2007(), CallType.Let, SummaryGrid.Columns.Item(2).HeaderText)
                CallByName(xWs.Cells(i, StringTable.CellColumn8()), StringTable.LazyString2007(), CallType.Let, SummaryGrid.Columns.Item(6).HeaderText)

                i = i + 1
                ' Item rows are written downward from row 6; an empty grid writes nothing and
                ' leaves i at 6.
                For k = 0 To ItemGrid.RowCount - 1
                    CallByName(xWs.Cells(i, StringTable.CachedText1436()), StringTable.LazyString2007(), CallType.Let, ItemGrid.Item(StringTable.LookupString28582(), k).Value)
                    CallByName(xWs.Cells(i, StringTable.CellColumn2()), StringTable.LazyString2007(), CallType.Let, ItemGrid.Item(StringTable.LookupString28583(), k).Value)
                    CallByName(xWs.Cells(i, StringTable.CachedString700()), StringTable.LazyString2007(), CallType.Let, ItemGrid.Item(StringTable.LookupString28584(), k).Value)
                    CallByName(xWs.Cells(i, StringTable.LazyString2010()), StringTable.LazyString2007(), CallType.Let, ItemGrid.Item(StringTable.LookupString28585(), k).Value)
                    i = i + 1
                Next
                ' Row 6 again, so summary rows sit beside the item rows in their own columns
                ' rather than below them.
                i = 6
                For k = 0 To SummaryGrid.RowCount - 1
                    CallByName(xWs.Cells(i, StringTable.CachedText1434()), StringTable.LazyString2007(), CallType.Let, SummaryGrid.Item(StringTable.LookupString28567(), k).Value)
                    CallByName(xWs.Cells(i, StringTable.CachedText1208()), StringTable.LazyString2007(), CallType.Let, SummaryGrid.Item(StringTable.LookupString28649(), k).Value)
                    CallByName(xWs.Cells(i, StringTable.CellColumn7()), StringTable.LazyString2007(), CallType.Let, SummaryGrid.Item(StringTable.LookupString28650(), k).Value)
                    CallByName(xWs.Cells(i, StringTable.CellColumn8()), StringTable.LazyString2007(), CallType.Let, SummaryGrid.Item(StringTable.LookupString28651(), k).Value)
                    i = i + 1
                Next
                ' The footer goes on the first row past the longer grid: 4 item rows and 7 summary
                ' rows occupy rows 6 to 12, so i becomes 13.
                If ItemGrid.RowCount > SummaryGrid.RowCount Then
                    i = ItemGrid.RowCount + 6
                Else
                    i = SummaryGrid.RowCount + 6
                End If
                ' Equal Left positions on the two labels choose the side. Equal puts the discount
                ' in the item-side columns, otherwise it goes in the summary-side columns. Either
                ' way the text is split after its 11th character.
                If DiscountLabel.Left = TaxLabel.Left Then
                    CallByName(xWs.Cells(i, StringTable.CachedText1436()), StringTable.LazyString2007(), CallType.Let, StringTable.BlankText())
                    CallByName(xWs.Cells(i, StringTable.CellColumn2()), StringTable.LazyString2007(), CallType.Let, Mid(DiscountLabel.Text, 1, 11).Trim)
                    CallByName(xWs.Cells(i, StringTable.CachedString700()), StringTable.LazyString2007(), CallType.Let, Mid(DiscountLabel.Text, 12).Trim)
                    CallByName(xWs.Cells(i, StringTable.LazyString2010()), StringTable.LazyString2007(), CallType.Let, StringTable.BlankText())
                Else
                    CallByName(xWs.Cells(i, StringTable.CachedText1434()), StringTable.LazyString2007(), CallType.Let, StringTable.BlankText())
                    CallByName(xWs.Cells(i, StringTable.CachedText1208()), StringTable.LazyString2007(), CallType.Let, Mid(DiscountLabel.Text, 1, 11).Trim)
                    CallByName(xWs.Cells(i, StringTable.CellColumn7()), StringTable.LazyString2007(), CallType.Let, Mid(DiscountLabel.Text, 12).Trim)
                    CallByName(xWs.Cells(i, StringTable.CellColumn8()), StringTable.LazyString2007(), CallType.Let, StringTable.BlankText())
                End If
                ' Next row: tax text from its 6th character goes in the item-side third column,
                ' and note text from its 6th character goes in the matching summary-side column.
                i = i + 1
                CallByName(xWs.Cells(i, StringTable.CachedText1436()), StringTable.LazyString2007(), CallType.Let, StringTable.BlankText())
                CallByName(xWs.Cells(i, StringTable.CellColumn2()), StringTable.LazyString2007(), CallType.Let, StringTable.SeparatorText())
                CallByName(xWs.Cells(i, StringTable.CachedString700()), StringTable.LazyString2007(), CallType.Let, Mid(TaxLabel.Text, 6).Trim)
                CallByName(xWs.Cells(i, StringTable.LazyString2010()), StringTable.LazyString2007(), CallType.Let, StringTable.BlankText())
                CallByName(xWs.Cells(i, StringTable.CachedText1434()), StringTable.LazyString2007(), CallType.Let, StringTable.BlankText())
                CallByName(xWs.Cells(i, StringTable.CachedText1208()), StringTable.LazyString2007(), CallType.Let, StringTable.SeparatorText())
                CallByName(xWs.Cells(i, StringTable.CellColumn7()), StringTable.LazyString2007(), CallType.Let, Mid(NoteLabel.Text, 6).Trim)
                CallByName(xWs.Cells(i, StringTable.CellColumn8()), StringTable.LazyString2007(), CallType.Let, StringTable.BlankText())
                ' Any earlier export with the same name is removed first, so SaveAs writes to a
                ' fresh path; the template in the template folder is not written to.
                If My.Computer.FileSystem.FileExists(DataHelpers.ExportFolder & StringTable.LookupString28645()) = True Then
                    My.Computer.FileSystem.DeleteFile(DataHelpers.ExportFolder & StringTable.LookupString28645())
                End If
                xWs.SaveAs(DataHelpers.ExportFolder & StringTable.LookupString28645())
                ' Closing the workbook and quitting the Excel instance happen only on success; an
                ' exception skips both.
                xWb.Close()
                xlsApp.Quit()
                ' A blank tool path gets one chance to be filled by EnsureDocumentPath, and the
                ' second test runs the tool only if a path exists afterwards.
                If DataHelpers.AltToolPath.Trim = StringTable.BlankText() Then
                    DataHelpers.EnsureDocumentPath()
                End If
                If DataHelpers.AltToolPath.Trim <> StringTable.BlankText() Then
                    ' Shell passes False for Wait, so the handler returns without waiting for the
                    ' tool to exit.
                    Shell(DataHelpers.AltToolPath & StringTable.CommandSeparator() & DataHelpers.ExportFolder & StringTable.LookupString28652(), AppWinStyle.NormalFocus, False, -1)
                End If
            Catch
                ' Any failure in the export, Excel, file or Shell steps ends up here as a critical
                ' message box with the error text.
                MsgBox(Err.Description, vbCritical)
            End Try
        End Sub

        Private Sub OnOpenSettingsClick(sender As Object, e As EventArgs)
            ' These shared report values and the key value read with the current adtr are all set
            ' before SettingsForm is shown.
            ReportHelpers.PrefixText = StringTable.LookupString28653()
            ' The query text is the settings prefix followed by adtr as a string: adtr 12 appends
            ' "12".
            DataHelpers.CurrentKeyValue = CStr(DataHelpers.ReadSingleValue(DataHelpers.DataConnection.Connection, StringTable.SettingsQueryPrefix() & CStr(adtr), False))
            ReportHelpers.CurrentReportType = CInt(ReportHelpers.Slot9)
            My.Forms.SettingsForm.Show()

        End Sub

        Private Sub OnDateFieldChanged(sender As Object, e As EventArgs)

            ' iNotBlankdate is never changed here and always reaches RefreshSummary as 0.
            Dim getdate As Double = 0, iNotBlankdate As Double = 0
            Dim CurrentDate As String = DatePicker.SetDateInSaveFormat
            ' getdate is looked up only when the sender's named property equals ExportButton.Name
            ' and the picker's date is not blank; in every other case 0 is passed on.
            If CallByName(sender, StringTable.GetStringSlot2415(), CallType.Get) = ExportButton.Name Then
                If Not DatePicker.IsBlankDate(StringTable.BlankText(), False) Then
                    getdate = LookupValue(CurrentDate, -1, False)
                End If
            End If
            Call RefreshSummary(CurrentDate, getdate, iNotBlankdate)
        End Sub

        Private Sub OnShowAboutClick(sender As Object, e As EventArgs)
            My.Forms.AboutForm.Show()
        End Sub

        Private Sub OnCellKeyDown(sender As Object, e As KeyEventArgs)
            DataHelpers.HandleGridKey(sender, e.KeyCode)
        End Sub

        Private Sub OnFirstGridNavigationKey(sender As Object, e As KeyEventArgs)
            ' Up, Down, PageUp and PageDown move focus to ItemGrid so the key press navigates the
            ' grid instead of the text box.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                ItemGrid.Focus()
            End If
        End Sub

        Private Sub OnSecondGridNavigationKey(sender As Object, e As KeyEventArgs)
            ' The same four navigation keys send focus to SummaryGrid.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                SummaryGrid.Focus()
            End If
        End Sub

        Private Sub OnFirstGridCellEntered(sender As Object, e As EventArgs)
            ' The row-count check skips the copy into FilterBox when ItemGrid has no rows.
            If ItemGrid.Rows.Count > 0 Then
                DataHelpers.ApplyCellToTextBox(ItemGrid, ItemGrid.CurrentCell.ColumnIndex, FilterBox)
            End If
        End Sub

        Private Sub OnSecondGridCellEntered(sender As Object, e As EventArgs)
            ' Same guard for SummaryGrid; the current cell's column goes to SearchBox.
            If SummaryGrid.Rows.Count > 0 Then
                DataHelpers.ApplyCellToTextBox(SummaryGrid, SummaryGrid.CurrentCell.ColumnIndex, SearchBox)
            End If
        End Sub

        Private Sub OnToggleColumnVisibility(sender As Object, e As EventArgs)
            ' Reloads the report with the shared fields and the opposite of pnlGrid's current
            ' visibility, so each call flips it.
            Call LoadReport(adtr, adts, Not pnlGrid.Visible())
        End Sub

        Private Sub OnLeftTextKeyPress(sender As Object, e As KeyPressEventArgs)
            ' FilterBox is paired with ItemGrid, matching OnFirstGridCellEntered.
            DataHelpers.HandleTextKey(e.KeyChar, FilterBox)
        End Sub

        Private Sub OnRightTextKeyPress(sender As Object, e As KeyPressEventArgs)
            ' SearchBox is paired with SummaryGrid, matching OnSecondGridCellEntered.
            DataHelpers.HandleTextKey(e.KeyChar, SearchBox)
        End Sub

    End Class
End Namespace
